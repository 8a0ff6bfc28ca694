' Watches Windows event logs and service states on a timer and emails any findings. On load it
' checks the stored registration, fills the four rule grids from the rule file, reads the
' settings, then starts the timer. Each tick runs ExecuteCheck, which checks each event log and
' the services against its grid. ExecuteCheck joins the non-empty results into one mail body.
' Without registration only the first ten ticks run a check.
Imports System.IO

Public Class frmMain

    ''' <summary>
    ''' Counts timer ticks only while unregistered, so checks stop after the tenth.
    ''' </summary>
    Private intCounter As Integer

#Region "イベント・プロシージャ"
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strMessage As String = ""

        If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & My.MySettings.Default.REGISTRATIONFILE) = True Then
            GetRegistrationInfo(My.Application.Info.DirectoryPath & "\" & My.MySettings.Default.REGISTRATIONFILE, strRegistrationName, strRegistrationPassword)
            ' The empty Then branch keeps valid credentials. Any other outcome clears both, and an
            ' empty name later means unregistered mode.
            If (strRegistrationName <> "") And (strRegistrationPassword <> "") And CheckRegistration(strRegistrationName, strRegistrationPassword) = True Then
            Else
                strRegistrationName = ""
                strRegistrationPassword = ""
            End If
        Else
            strRegistrationName = ""
            strRegistrationPassword = ""
        End If

        Me.dgvSystemLog.AllowUserToAddRows = False
        Me.dgvSecurityLog.AllowUserToAddRows = False
        Me.dgvApplicationLog.AllowUserToAddRows = False
        Me.dgvService.AllowUserToAddRows = False
        ' Grids are emptied and blocked from user-added rows before loading, so they hold only
        ' rows the code puts there.
        Call ClearRules(Me.dgvSystemLog, Me.dgvSecurityLog, Me.dgvApplicationLog, Me.dgvService)

        ' A non-zero return shows the message and leaves the timer disabled, so no check ever runs
        ' in this session.
        If LoadRules(My.Application.Info.DirectoryPath & "\" & My.MySettings.Default.RULEFILE, strMessage, Me.dgvSystemLog, Me.dgvSecurityLog, Me.dgvApplicationLog, Me.dgvService) <> 0 Then
            MessageBox.Show(strMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        End If

        Call LoadSettings(My.Application.Info.DirectoryPath & "\" & My.MySettings.Default.SETTINGFILE)
        dtLastChecked = Now()
        ' The setting is in minutes and the timer wants milliseconds, so 5 becomes 5 * 60 * 1000 =
        ' 300000.
        Me.tmrChk.Interval = intInterval * 60 * 1000
        Me.tmrChk.Enabled = True

    End Sub

    Private Sub ExecuteCheck()
        Dim strResultSystem As String = ""
        Dim strResultSecurity As String = ""
        Dim strResultApplication As String = ""
        Dim strResultService As String = ""
        Dim strResultAll As String = ""
        Dim strDivider As String

        strDivider = "-------------------------------"

        ' Order is Application, Security, System, then Services. Each section gets a heading and
        ' divider only when it has findings.
        Call CheckEventLog("Application", Me.dgvApplicationLog, strResultApplication)
        If strResultApplication <> "" Then
            strResultApplication = "■イベントログ（アプリケーション）■" & vbNewLine & strDivider & vbNewLine & strResultApplication
        End If
        Call CheckEventLog("Security", Me.dgvSecurityLog, strResultSecurity)
        If strResultSecurity <> "" Then
            strResultSecurity = "■イベントログ（セキュリティ）■" & vbNewLine & strDivider & vbNewLine & strResultSecurity
        End If
        Call CheckEventLog("System", Me.dgvSystemLog, strResultSystem)
        If strResultSystem <> "" Then
            strResultSystem = "■イベントログ（システム）■" & vbNewLine & strDivider & vbNewLine & strResultSystem
        End If
        Call CheckServiceStatus(Me.dgvService, strResultService)
        If strResultService <> "" Then
            strResultService = "■サービス■" & vbNewLine & strDivider & vbNewLine & strResultService
        End If

        strResultAll = strResultApplication & strResultSecurity & strResultSystem & strResultService
        ' Mail is sent only if at least one section produced text.
        If strResultAll <> "" Then
            Call SendMailAsync(strMailFrom, strMailTo, strMailSubject, strResultAll, strSmtpServer, intSmtpPort, intSmtpSsl, intSmtpCredential, strSmtpAccountID, strSmtpPassword)
        End If

    End Sub

    Private Sub tmrChk_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrChk.Elapsed

        Dim dtNow As Date

        If strRegistrationName = "" Then
            intCounter = intCounter + 1
            ' The counter keeps rising past 10, but from the eleventh tick on nothing runs.
            If intCounter <= 10 Then
                dtNow = Now()
                Call ExecuteCheck()
                ' The stored time is when the check started, not when it ended.
                dtLastChecked = dtNow
            End If
        Else
            dtNow = Now()
            Call ExecuteCheck()
            dtLastChecked = dtNow
        End If

    End Sub
#End Region

End Class
