''' <summary>
''' Takes a registration name and key, trims both, and checks them in a fixed order: empty name,
''' then empty key, then CheckRegistration. The first check that fails shows its own warning, puts
''' focus on the field to correct and leaves the dialog open, so a name of only spaces is reported
''' as missing before the key is ever judged. A pair that passes is saved to the registration file
''' beside the program. It is then copied into basRegistration's shared name and key, so the running
''' program sees itself as registered without reading the file again.
''' </summary>
Public Class frmRegistration

#Region "イベント"

    ''' <summary>
    ''' Closes without writing anything, so the copy stays unregistered.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Accepts what frmMain_Load accepts: a name and a key, both non-empty, that CheckRegistration
    ''' passes. Only then is the registration file written.
    ''' </summary>
    Private Sub btnRegistration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistration.Click

        Dim strErrorMsg As String = ""
        Dim strName As String = Trim(txtRegistrationName.Text)
        Dim strPassword As String = Trim(txtRegistrationPassword.Text)

        If strName = "" Then
            strErrorMsg = "登録名を入力してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtRegistrationName.Focus()
            Exit Sub
        End If

        If strPassword = "" Then
            strErrorMsg = "登録キーを入力してください。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtRegistrationPassword.Focus()
            Exit Sub
        End If

        If CheckRegistration(strName, strPassword) = False Then
            strErrorMsg = "登録キーが正しくありません。"
            MessageBox.Show(strErrorMsg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtRegistrationPassword.Focus()
            Exit Sub
        End If

        '登録情報をファイルに保存
        SaveRegistrationInfo(My.Application.Info.DirectoryPath & "\" & My.Settings.REGISTRATIONFILE, strName, strPassword)
        basRegistration.strRegistrationName = strName
        basRegistration.strRegistrationPassword = strPassword

        '終了
        Me.Close()

    End Sub

#End Region

End Class
