Imports System.IO
Imports System.Reflection
Imports Xunit
Imports WinSvrAlerter

''' <summary>WinSvrAlerter, the monitor.</summary>
Public Class MonitorTests

    ''' <summary>
    ''' The event source that the tests write with. It is registered in the System log, so its
    ''' entries appear there.
    ''' </summary>
    Private Const TestSource As String = "WinSvrAlerterTest"

    ''' <summary>
    ''' Runs once before any test in this class, so the log folders and the environment variable
    ''' exist before the first EventLog call reads them.
    ''' </summary>
    Shared Sub New()
        ' Mono's event logs as folders beside the tests, one for each log that the monitor reads.
        Dim strLogs As String = PathOf("eventlog")
        For Each strLog As String In {"Application", "Security", "System"}
            Directory.CreateDirectory(Path.Combine(strLogs, strLog))
        Next
        ' The variable points Mono's local event log store at the folder just created, which keeps
        ' test entries out of any machine log.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & strLogs)
        If Not EventLog.SourceExists(TestSource) Then EventLog.CreateEventSource(TestSource, "System")
    End Sub

    Private Shared Function StartMonitor() As frmMain
        Unregister()
        Dim frm As New frmMain()
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Runs the private timer handler directly through reflection, so a check happens at once
    ''' instead of after the configured interval. It is passed the timer as sender and no event
    ''' arguments.
    ''' </summary>
    Private Shared Sub Tick(ByVal frm As frmMain)
        GetType(frmMain).GetMethod("tmrChk_Elapsed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {frm.tmrChk, Nothing})
    End Sub

    Private Shared Sub Close(ByVal frm As frmMain)
        ' The timer is stopped before disposing, so no check can start on a form that is being
        ' torn down.
        frm.tmrChk.Enabled = False
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub A1_StartShowsTheRulesAndArmsTheTimerAtTheInterval()
        WriteRules("System;対象;エラー;ソースA;100;*", "Security;除外;*;ソースB;*;*", "Application;対象;警告;ソースC;*;なし", "Service;WinSvrAlerter;開始;;;")
        WriteSettings(7)
        Using dlg As New Dialogs()
            Dim frm As frmMain = StartMonitor()
            Try
                Assert.Equal("ソースA", frm.dgvSystemLog.Rows(0).Cells(2).Value)
                Assert.Equal("除外", frm.dgvSecurityLog.Rows(0).Cells(0).Value)
                Assert.Equal("なし", frm.dgvApplicationLog.Rows(0).Cells(4).Value)
                Assert.Equal("開始", frm.dgvService.Rows(0).Cells(1).Value)
                ' The interval is given in minutes and the timer takes milliseconds: 7 × 60 × 1000
                ' = 420000.
                Assert.Equal(7 * 60 * 1000, frm.tmrChk.Interval)
                Assert.True(frm.tmrChk.Enabled)
                Assert.Empty(dlg.Messages)
            Finally
                Close(frm)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub A2_CheckMailsNewEntriesOnceThroughTheSmtpServer()
        Using smtp As New SmtpReceiver(), dlg As New Dialogs()
            WriteRules("System;対象;*;" & TestSource & ";*;*")
            WriteSettings(5, smtp.Port)
            Dim frm As frmMain = StartMonitor()
            Try
                ' The rule's stars match any type, ID and description, so this Error entry with ID
                ' 4321 is picked up by the next check.
                EventLog.WriteEntry(TestSource, "ディスクの空きが不足しています", EventLogEntryType.Error, 4321)
                Tick(frm)
                ' The check sends one mail and shows one message box, which Dialogs records and
                ' closes.
                Assert.True(Dialogs.PumpUntil(Function() smtp.Messages.Count = 1 AndAlso dlg.Messages.Count = 1, 30))
                Dim strMail As String = Nothing
                smtp.Messages.TryPeek(strMail)
                Assert.Contains("To: admin@localhost", strMail)
                Assert.Contains("■イベントログ（システム）■", strMail)
                Assert.Contains("ディスクの空きが不足しています", strMail)

                ' A second check must not mail the same entry again, so the count stays at one.
                Tick(frm)
                Dialogs.PumpUntil(Function() False, 2)
                Assert.Equal(1, smtp.Messages.Count)
            Finally
                Close(frm)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub A2_ServiceCheckReportsAStateOtherThanTheRuleAndAMissingService()
        SetService("WinSvrAlerter", "Stopped")
        SetService("WinSvrAlerterTestRunning", "Running")
        Try
            Dim strMessage As String = ""
            ' WinSvrAlerter should be started but is Stopped, so it is reported as 停止. The running
            ' service matches its rule and is left out. NoSuchService has no file, so reading its
            ' state throws and it is reported as not found.
            CheckServiceStatus(Grid(2, {"WinSvrAlerter", "開始"}, {"WinSvrAlerterTestRunning", "開始"}, {"NoSuchService", "停止"}), strMessage)
            Assert.Contains("サービス名: WinSvrAlerter" & vbTab & "状態: 停止", strMessage)
            Assert.Contains("サービス名: NoSuchService" & vbTab & "<--- Not found!", strMessage)
            Assert.DoesNotContain("WinSvrAlerterTestRunning", strMessage)
        Finally
            ' Removing the file keeps this extra service out of other tests.
            SetService("WinSvrAlerterTestRunning", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub ExtractEventLog_ExclusionAfterTargetDropsTheEntryAndStarMatchesAnyValue()
        EventLog.WriteEntry(TestSource, "除外のテスト", EventLogEntryType.Warning, 55)
        Dim entries As EventLogEntryCollection = New EventLog("System").Entries
        Dim entry As EventLogEntry = entries(entries.Count - 1)

        ' The entry is a Warning with ID 55. Rows are matched against it in order, and the result
        ' comes from the last row that matches. The all-star target gives 1, and エラー does not
        ' match a Warning, so nothing matches and the result is 0. Target then exclusion gives 0,
        ' and exclusion then target gives 1.
        Assert.Equal(1, ExtractEventLog(entry, Grid(5, {"対象", "*", "*", "*", "*"})))
        Assert.Equal(0, ExtractEventLog(entry, Grid(5, {"対象", "エラー", "*", "*", "*"})))
        Assert.Equal(0, ExtractEventLog(entry, Grid(5, {"対象", "警告", "*", "*", "*"}, {"除外", "*", TestSource, "55", "*"})))
        Assert.Equal(1, ExtractEventLog(entry, Grid(5, {"除外", "*", TestSource, "55", "*"}, {"対象", "警告", "*", "*", "*"})))
    End Sub

    <Fact>
    Public Sub A2_UnregisteredCopyStopsCheckingAfterTheTenthCheck()
        WriteRules()
        WriteSettings(5)
        Dim dtBefore As New Date(2000, 1, 1)
        Dim frm As frmMain = StartMonitor()
        Try
            ' Before each tick the check time is reset, so a changed value proves that the check
            ' ran. An unregistered copy runs ten checks and skips the eleventh.
            For i As Integer = 1 To 10
                dtLastChecked = dtBefore
                Tick(frm)
                Assert.NotEqual(dtBefore, dtLastChecked)
            Next
            dtLastChecked = dtBefore
            Tick(frm)
            Assert.Equal(dtBefore, dtLastChecked)
        Finally
            Close(frm)
        End Try
    End Sub

End Class
