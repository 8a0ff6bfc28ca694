''' <summary>
''' Lets the user edit alert mail and event-log monitoring settings held in shared variables outside
''' this form, check them, and write them to a file. On load, the form copies those variables into
''' its controls and maps the 1/0 flags for SSL and credentials onto check boxes. The credential box
''' also shows or hides the account and password fields. Save checks the fields in a fixed order and
''' stops at the first failure, so a rejected save leaves the shared variables unchanged. Only when
''' every check passes does it write the values back and call SaveSettings.
''' </summary>
Public Class frmAplSettings

#Region "イベント"

    Private Sub frmAplSetting_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles MyBase.Load

        ' テキストボックス初期値
        txtInterval.Text = intInterval
        txtMailTitle.Text = strMailSubject
        txtMailFrom.Text = strMailFrom
        txtMailTo.Text = strMailTo
        txtSmtpServer.Text = strSmtpServer
        txtSmtpPort.Text = intSmtpPort
        txtSmtpAccountID.Text = strSmtpAccountID
        txtSmtpPassword.Text = strSmtpPassword
        ' Only exactly 1 counts as on; 0 or any other stored value leaves the box unchecked.
        If intSmtpSsl = 1 Then chkSsl.Checked = True Else chkSsl.Checked = False
        ' Visibility is set here as well as in the CheckedChanged handler because setting Checked
        ' to the value it already has raises no CheckedChanged event.
        If intSmtpCredential = 1 Then
            chkCredential.Checked = True
            lblAccountID.Visible = True
            txtSmtpAccountID.Visible = True
            lblPassword.Visible = True
            txtSmtpPassword.Visible = True
        Else
            chkCredential.Checked = False

            lblAccountID.Visible = False
            txtSmtpAccountID.Visible = False
            lblPassword.Visible = False
            txtSmtpPassword.Visible = False
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Edits are discarded because only the Save handler writes to the shared variables.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hidden fields keep their text, and Save stores both fields whatever the box state.
    ''' </summary>
    Private Sub chkCredential_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCredential.CheckedChanged
        If chkCredential.Checked = True Then
            lblAccountID.Visible = True
            txtSmtpAccountID.Visible = True
            lblPassword.Visible = True
            txtSmtpPassword.Visible = True
        Else
            lblAccountID.Visible = False
            txtSmtpAccountID.Visible = False
            lblPassword.Visible = False
            txtSmtpPassword.Visible = False
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        '入力チェックOK？にここを通って設定をセーブしてOK
        '入力チェックNG?にここで引っかかってOK
        Dim strErrorMsg As String = ""
        ' Receives the parsed port, and this value, not the raw text, is what gets stored, so "
        ' 587 " is saved as 587.
        Dim intPort As Integer

        ' Checks run in order: server, port, sender, recipient, subject, interval. Only the first
        ' failing field gets a message and focus.
        If Trim(txtSmtpServer.Text) = "" Then
            strErrorMsg = "SMTPサーバを指定してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtSmtpServer.Focus()
            Exit Sub
        End If

        ' A port is a whole number from 1 to 65535.
        If Not Integer.TryParse(Trim(txtSmtpPort.Text), intPort) OrElse intPort < 1 OrElse intPort > 65535 Then
            strErrorMsg = "サーバのポート（数字）を指定してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtSmtpPort.Focus()
            Exit Sub
        End If

        If Trim(txtMailFrom.Text) = "" Then
            strErrorMsg = "送信者アドレスを指定してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtMailFrom.Focus()
            Exit Sub
        End If

        If Trim(txtMailTo.Text) = "" Then
            strErrorMsg = "宛先アドレスを指定してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtMailTo.Focus()
            Exit Sub
        End If

        If Trim(txtMailTitle.Text) = "" Then
            strErrorMsg = "件名を指定してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtMailTitle.Focus()
            Exit Sub
        End If

        ' Rejecting non-numeric text here keeps the CDbl calls below from throwing on input such
        ' as "abc".
        If Not IsNumeric(Trim(txtInterval.Text)) Then
            strErrorMsg = "イベントログの監視間隔（数字）を指定してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtInterval.Focus()
            Exit Sub
        End If

        ' IsNumeric accepts decimals, which are rounded to even: "1.5" becomes 2 and passes, while
        ' "2.5" becomes 2 as well. Rounding a Double lets a number past the Integer range reach
        ' this message.
        If Math.Round(CDbl(Trim(txtInterval.Text))) < 2 Or Math.Round(CDbl(Trim(txtInterval.Text))) > 1440 Then
            strErrorMsg = "イベントログの監視間隔（2分～1440分）を正しく指定してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtInterval.Focus()
            Exit Sub
        End If


        '値を設定
        intInterval = Trim(txtInterval.Text)
        strSmtpServer = Trim(txtSmtpServer.Text)
        intSmtpPort = intPort
        strMailSubject = Trim(txtMailTitle.Text)
        strMailFrom = Trim(txtMailFrom.Text)
        strMailTo = Trim(txtMailTo.Text)
        ' Flags are written back as 1 or 0, the same encoding the Load handler reads.
        If chkSsl.Checked = True Then intSmtpSsl = 1 Else intSmtpSsl = 0
        If chkCredential.Checked = True Then intSmtpCredential = 1 Else intSmtpCredential = 0
        ' The account ID is trimmed and stored even when authentication is switched off.
        strSmtpAccountID = Trim(txtSmtpAccountID.Text)
        ' The password is kept as typed: a space may be part of it.
        strSmtpPassword = txtSmtpPassword.Text

        '設定をファイルに保存
        SaveSettings(My.Application.Info.DirectoryPath & "\" & My.Settings.SETTINGFILE)

        '終了
        Me.Close()

    End Sub

#End Region

End Class
