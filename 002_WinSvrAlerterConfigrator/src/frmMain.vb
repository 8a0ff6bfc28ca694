''' <summary>
''' Main window for configuring and controlling the Windows service named WinSvrAlerter. On load it
''' checks the registration file, fills four rule grids from the rule file, shows the mail settings
''' and reads the service's status. Menu items hold the real logic; the buttons only forward to
''' them. The status label text decides between EnableScreen and DisableScreen, so the settings
''' dialogs can be opened only while the service reads as stopped. ExecuteCheck runs the event-log
''' and service checks against the grid rules and mails one combined report using shared mail and
''' SMTP variables.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strMsg As String = ""
        Dim sc As System.ServiceProcess.ServiceController
        Dim blnRegistrationCheck As Boolean

        ' The registration file sits in the application directory under the name from My.Settings.
        ' If it is missing, the shared fields are cleared and the registration dialog is shown
        ' modally before anything else loads.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & My.Settings.REGISTRATIONFILE) Then
            basRegistration.GetRegistrationInfo(My.Application.Info.DirectoryPath & "\" & My.Settings.REGISTRATIONFILE, basRegistration.strRegistrationName, basRegistration.strRegistrationPassword)
            ' Registration passes only when both the name and the password are non-empty and
            ' CheckRegistration accepts them. VB's And does not short-circuit, so
            ' CheckRegistration is still called with empty values, but the result is False either
            ' way.
            blnRegistrationCheck = ((basRegistration.strRegistrationName <> "") And (basRegistration.strRegistrationPassword <> "")) And basRegistration.CheckRegistration(basRegistration.strRegistrationName, basRegistration.strRegistrationPassword)
            If blnRegistrationCheck = True Then
                ' Registered
            Else
                ' Unregistered
                basRegistration.strRegistrationName = ""
                basRegistration.strRegistrationPassword = ""
                frmRegistration.ShowDialog()
            End If
        Else
            basRegistration.strRegistrationName = ""
            basRegistration.strRegistrationPassword = ""
            frmRegistration.ShowDialog()
        End If

        ' Turning off the blank new-row line keeps each grid limited to the rules that were
        ' loaded.
        dgvSystemLog.AllowUserToAddRows = False
        dgvSecurityLog.AllowUserToAddRows = False
        dgvApplicationLog.AllowUserToAddRows = False
        dgvService.AllowUserToAddRows = False

        ' Wrapping together with AllCells row sizing lets long rule text span several lines
        ' instead of being cut off.
        dgvSystemLog.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvSystemLog.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        dgvSecurityLog.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvSecurityLog.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        dgvApplicationLog.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvApplicationLog.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        dgvService.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvService.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells


        ' The grids are cleared first so that loading does not add to rows already present. The
        ' rule dialog handler repeats the same clear-then-load pair.
        Call ClearRules(dgvSystemLog, dgvSecurityLog, dgvApplicationLog, dgvService)
        ' LoadRules returns 0 on success. Any other value counts as a failure, and strMsg holds
        ' the text for the warning.
        Select Case LoadRules( _
                 My.Application.Info.DirectoryPath & "\" & My.Settings.RULEFILE, _
                 strMsg, _
                 dgvSystemLog, _
                 dgvSecurityLog, _
                 dgvApplicationLog, _
                 dgvService)

            Case 0
            Case Else
                MessageBox.Show(strMsg, _
                           My.Application.Info.Title, _
                           MessageBoxButtons.OK, _
                           MessageBoxIcon.Warning, _
                           MessageBoxDefaultButton.Button1 _
                           )
                ' On failure this returns early, so settings, mail fields, service status, screen
                ' state and status bar are all left unset.
                Exit Sub
        End Select

        ' The text boxes below show the shared variables that hold the interval and mail values.
        Call LoadSettings(My.Application.Info.DirectoryPath & "\" & My.Settings.SETTINGFILE)

        txtInterval.Text = CStr(intInterval)
        txtMailTitle.Text = strMailSubject
        txtMailFrom.Text = strMailFrom
        txtMailTo.Text = strMailTo

        ' The controller is created only to read the status and is disposed right after. From then
        ' on, the label text stands for the service state.
        sc = New System.ServiceProcess.ServiceController("WinSvrAlerter")
        lblStatus.Text = GetServiceStatus(sc)
        sc.Dispose()

        ' Only the exact text 停止 (stopped) enables configuration. Any other status text, such as
        ' running or pending, locks the settings and leaves Stop available.
        If lblStatus.Text = "停止" Then
            Call EnableScreen()
        Else
            Call DisableScreen()
        End If

        tsStatusMessage.Text = ""
        tsStatusComputer.Text = My.Computer.Name
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Clearing ActiveControl once the form is shown means no control starts with focus.
        Me.ActiveControl = Nothing
    End Sub

    ''' <summary>
    ''' Screen state for a stopped service: Start and both settings entries are enabled, Stop is
    ''' disabled, focus goes to Start and the cursor is reset.
    ''' </summary>
    Private Sub EnableScreen()
        StartToolStripMenuItem.Enabled = True
        StopToolStripMenuItem.Enabled = False
        ConfAplToolStripMenuItem.Enabled = True
        ConfRuleToolStripMenuItem.Enabled = True

        btnAplSetting.Enabled = True
        btnRuleSetting.Enabled = True
        btnStart.Enabled = True
        btnStop.Enabled = False
        btnStart.Focus()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opposite state: only Stop is available. Unlike EnableScreen, it leaves focus and the cursor
    ''' unchanged.
    ''' </summary>
    Private Sub DisableScreen()
        StartToolStripMenuItem.Enabled = False
        StopToolStripMenuItem.Enabled = True
        ConfAplToolStripMenuItem.Enabled = False
        ConfRuleToolStripMenuItem.Enabled = False

        btnAplSetting.Enabled = False
        btnRuleSetting.Enabled = False
        btnStart.Enabled = False
        btnStop.Enabled = True

    End Sub

    Private Sub SaveSettings()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' After the start request, the status is read again on the same controller. If it is still
    ''' anything other than 停止, for example a pending start, the screen locks.
    ''' </summary>
    Private Sub StartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click

        Dim sc As New System.ServiceProcess.ServiceController("WinSvrAlerter")
        Call modWinSvrAlerter.StartService(sc)

        lblStatus.Text = modWinSvrAlerter.GetServiceStatus(sc)
        sc.Dispose()
        If lblStatus.Text = "停止" Then
            Call EnableScreen()
        Else
            Call DisableScreen()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as Start. The screen unlocks only once the status re-read after the stop request
    ''' is 停止.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click

        Dim sc As System.ServiceProcess.ServiceController = New System.ServiceProcess.ServiceController("WinSvrAlerter")

        StopService(sc)

        lblStatus.Text = GetServiceStatus(sc)
        sc.Dispose()
        If lblStatus.Text = "停止" Then
            Call EnableScreen()
        Else
            Call DisableScreen()
        End If

    End Sub

    ''' <summary>
    ''' End terminates the process immediately, without the usual form closing sequence.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        End

    End Sub

    ''' <summary>
    ''' Runs after the modal rule dialog closes, reloading the rule file into the grids so any edits
    ''' show. On failure this only warns, since no further steps follow.
    ''' </summary>
    Private Sub ConfRuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfRuleToolStripMenuItem.Click
        frmRules.ShowDialog()

        Dim strMsg As String

        Call ClearRules(dgvSystemLog, dgvSecurityLog, dgvApplicationLog, dgvService)

        strMsg = ""
        Select Case LoadRules( _
                 My.Application.Info.DirectoryPath & "\" & My.Settings.RULEFILE, _
                 strMsg, _
                 dgvSystemLog, _
                 dgvSecurityLog, _
                 dgvApplicationLog, _
                 dgvService)

            Case 0
            Case Else
                MessageBox.Show(strMsg, _
                           My.Application.Info.Title, _
                           MessageBoxButtons.OK, _
                           MessageBoxIcon.Warning, _
                           MessageBoxDefaultButton.Button1 _
                           )
        End Select

    End Sub

    Private Sub ConfAplToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfAplToolStripMenuItem.Click
        ' After the modal dialog closes, the text boxes are refreshed from the shared variables so
        ' any change made there appears.
        frmAplSettings.ShowDialog()

        txtInterval.Text = CStr(intInterval)
        txtMailTitle.Text = strMailSubject
        txtMailFrom.Text = strMailFrom
        txtMailTo.Text = strMailTo


    End Sub

    Private Sub HelpTopicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTopicsToolStripMenuItem.Click
        ' Opens the help file named by HelpProvider1 in topic view.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic)
    End Sub

    Private Sub HelpVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpVersionToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub dgvSystemLog_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSystemLog.SelectionChanged
        ' Each selection change deselects the current row and moves focus to the rule button, so
        ' the grid never stays highlighted. A grid with no current cell would fail on
        ' CurrentCell.RowIndex.
        dgvSystemLog.Rows(dgvSystemLog.CurrentCell.RowIndex).Selected = False
        btnRuleSetting.Focus()
    End Sub

    Private Sub dgvSecurityLog_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSecurityLog.SelectionChanged
        dgvSecurityLog.Rows(dgvSecurityLog.CurrentCell.RowIndex).Selected = False
        btnRuleSetting.Focus()
    End Sub

    Private Sub dgvApplicationLog_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvApplicationLog.SelectionChanged
        dgvApplicationLog.Rows(dgvApplicationLog.CurrentCell.RowIndex).Selected = False
        btnRuleSetting.Focus()
    End Sub

    Private Sub dgvService_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvService.SelectionChanged
        dgvService.Rows(dgvService.CurrentCell.RowIndex).Selected = False
        btnRuleSetting.Focus()
    End Sub

    ''' <summary>
    ''' Clicking cell content likewise moves focus to the rule-setting button.
    ''' </summary>
    Private Sub dgvSystemLog_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSystemLog.CellContentClick
        btnRuleSetting.Focus()
    End Sub

    Private Sub dgvSecurityLog_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSecurityLog.CellContentClick
        btnRuleSetting.Focus()
    End Sub

    Private Sub dgvApplicationLog_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvApplicationLog.CellContentClick
        btnRuleSetting.Focus()
    End Sub

    Private Sub dgvService_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvService.CellContentClick
        btnRuleSetting.Focus()
    End Sub

    ''' <summary>
    ''' Clicking a mail or interval text box moves focus to the application-setting button, steering
    ''' edits to that dialog.
    ''' </summary>
    Private Sub txtInterval_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInterval.Click
        btnAplSetting.Focus()
    End Sub

    ''' <summary>
    ''' The buttons reuse the menu handlers, passing sender and e straight through.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Call StartToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Call StopToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnAplSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAplSetting.Click
        Call ConfAplToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnRuleSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuleSetting.Click
        Call ConfRuleToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub txtMailTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMailTitle.Click
        btnAplSetting.Focus()
    End Sub

    Private Sub txtMailTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMailTo.Click
        btnAplSetting.Focus()
    End Sub

    Private Sub txtMailFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMailFrom.Click
        btnAplSetting.Focus()
    End Sub

    ''' <summary>
    ''' Sends a fixed body of "test" with the current mail and SMTP settings, which checks delivery
    ''' without running any log or service check.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click


        Dim strBody As String
        strBody = "test"

        SendMailAsync(strMailFrom, strMailTo, strMailSubject, strBody, _
                 strSmtpServer, intSmtpPort, intSmtpSsl, intSmtpCredential, strSmtpAccountID, strSmtpPassword)

    End Sub

    ''' <summary>
    ''' Runs the same check-and-mail sequence on demand.
    ''' </summary>
    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click

        Call ExecuteCheck()

    End Sub

    ''' <summary>
    ''' Each check fills its own string. A non-empty result gets a ■ header line and a divider line
    ''' in front of it, and empty results are dropped entirely.
    ''' </summary>
    Private Sub ExecuteCheck()

        Dim strMsg As String
        Dim strMsgApl As String
        Dim strMsgSec As String
        Dim strMsgSys As String
        Dim strMsgSvc As String
        Dim strDivider As String

        strMsgApl = ""
        strMsgSec = ""
        strMsgSys = ""
        strMsgSvc = ""
        strMsg = ""
        strDivider = "-------------------------------"

        ' Example: if only the System check returns "X", the report is the System header, CRLF,
        ' the divider, CRLF, then "X".
        Call CheckEventLog("Application", dgvApplicationLog, strMsgApl)
        If strMsgApl <> "" Then strMsgApl = "■イベントログ（アプリケーション）■" & vbCrLf & strDivider & vbCrLf & strMsgApl
        Call CheckEventLog("Security", dgvSecurityLog, strMsgSec)
        If strMsgSec <> "" Then strMsgSec = "■イベントログ（セキュリティ）■" & vbCrLf & strDivider & vbCrLf & strMsgSec
        Call CheckEventLog("System", dgvSystemLog, strMsgSys)
        If strMsgSys <> "" Then strMsgSys = "■イベントログ（システム）■" & vbCrLf & strDivider & vbCrLf & strMsgSys
        Call CheckServiceStatus(dgvService, strMsgSvc)
        If strMsgSvc <> "" Then strMsgSvc = "■サービス■" & vbCrLf & strDivider & vbCrLf & strMsgSvc
        ' The sections always appear in the fixed order Application, Security, System, Service,
        ' whichever of them are non-empty.
        strMsg = strMsgApl & strMsgSec & strMsgSys & strMsgSvc


        ' No mail is sent when every check returned an empty string.
        If strMsg <> "" Then
            SendMailAsync(strMailFrom, strMailTo, strMailSubject, strMsg, _
                     strSmtpServer, intSmtpPort, intSmtpSsl, intSmtpCredential, strSmtpAccountID, strSmtpPassword)
        End If

    End Sub


End Class
