Imports System.IO
Imports System.Text
Imports Xunit
Imports WinSvrAlerterConfigrator

''' <summary>WinSvrAlerterConfigrator, the settings tool.</summary>
Public Class ConfigratorTests

    ''' <summary>
    ''' Starts the settings tool's main window, unregistered, with a stopped service; the
    ''' registration dialog that it opens is cancelled unless the answer takes it.
    ''' </summary>
    Private Shared Function StartTool() As frmMain
        ' Deleting the registration file makes the new main window open its registration dialog,
        ' and the Stopped service file fixes the state that C2 and C5 expect to see first.
        Unregister()
        SetService("WinSvrAlerter", "Stopped")
        Dim frm As New frmMain()
        ' A modal dialog opened during Load runs its own message loop, so this call returns only
        ' after that dialog closes. For that reason each test creates its Dialogs before calling
        ' StartTool.
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Wraps the test's answer so that the registration dialog is always cancelled if it is still
    ''' open afterwards. Answers that only look for another form return at once for it, and without
    ''' this the dialog would keep StartTool waiting.
    ''' </summary>
    Private Shared Function Answer(ByVal answerDialog As Action(Of Form)) As Dialogs
        Return New Dialogs(Sub(f)
                               answerDialog(f)
                               ' Visible is false once a successful registration has closed the
                               ' form, so only a refused or untouched registration is cancelled
                               ' here.
                               If f.Visible AndAlso TypeOf f Is frmRegistration Then DirectCast(f, frmRegistration).btnCancel.PerformClick()
                           End Sub)
    End Function

    <Fact>
    Public Sub C1_RegistrationRefusesAWrongKeyAndAnEmptyNameAndWritesNothing()
        WriteRules()
        WriteSettings(5)
        Dim blnAsked As Boolean = False
        Using dlg As Dialogs = Answer(Sub(f)
                                          Dim frmReg As frmRegistration = TryCast(f, frmRegistration)
                                          If frmReg Is Nothing Then Return
                                          blnAsked = True
                                          frmReg.txtRegistrationName.Text = "山田太郎"
                                          frmReg.txtRegistrationPassword.Text = "wrongkey"
                                          frmReg.btnRegistration.PerformClick()
                                          ' The first click reaches CheckRegistration and is
                                          ' refused. A single space trims to an empty name, so the
                                          ' second click stops at the name check, which explains
                                          ' the order of the expected messages.
                                          frmReg.txtRegistrationName.Text = " "
                                          frmReg.btnRegistration.PerformClick()
                                          Assert.True(frmReg.Visible)
                                      End Sub)
            Using frm As frmMain = StartTool()
                Assert.True(blnAsked)
                ' Dialogs records the text of each message box in the order the boxes appeared.
                Assert.Equal({"登録キーが正しくありません。", "登録名を入力してください。"}, dlg.Messages)
                ' Neither the file nor the shared name is written, because both happen only after
                ' CheckRegistration passes.
                Assert.False(File.Exists(PathOf("Registration.xml")))
                Assert.Equal("", basRegistration.strRegistrationName)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub C2_MainWindowShowsTheRulesTheSettingsTheServiceStateAndTheComputer()
        ' After the log name, the fields fill the grid columns in order. In
        ' "Application;対象;エラー;ソースA;1000;*" the source lands in cell 2, and the service line keeps
        ' only its name and state.
        WriteRules("Application;対象;エラー;ソースA;1000;*", "Service;WinSvrAlerter;開始;;;")
        WriteSettings(30)
        ' This answer does nothing itself, so only the cancel added by Answer runs.
        Using dlg As Dialogs = Answer(Sub(f) Return), frm As frmMain = StartTool()
            Assert.Equal("ソースA", frm.dgvApplicationLog.Rows(0).Cells(2).Value)
            Assert.Equal("WinSvrAlerter", frm.dgvService.Rows(0).Cells(0).Value)
            Assert.Equal("30", frm.txtInterval.Text)
            Assert.Equal("監視結果", frm.txtMailTitle.Text)
            Assert.Equal("admin@localhost", frm.txtMailTo.Text)
            Assert.Equal("alerter@localhost", frm.txtMailFrom.Text)
            ' The service file holds Stopped, which the main window shows as 停止.
            Assert.Equal("停止", frm.lblStatus.Text)
            Assert.Equal(Environment.MachineName, frm.tsStatusComputer.Text)
        End Using
    End Sub

    <Fact>
    Public Sub C3_RulesSavedInTheEditorComeBackInTheMainGridsAndCancelWritesNothing()
        WriteRules("System;対象;*;既存のソース;*;*")
        WriteSettings(5)
        Dim blnSave As Boolean = True
        Using dlg As Dialogs = Answer(Sub(f)
                                          Dim frmRule As frmRules = TryCast(f, frmRules)
                                          If frmRule Is Nothing Then Return
                                          Assert.Equal("既存のソース", frmRule.dgvSystemLog.Rows(0).Cells(2).Value)
                                          ' These rows go into the editor's three other grids,
                                          ' while the existing System rule is left untouched.
                                          frmRule.dgvSecurityLog.Rows.Add("除外", "失敗の監査", "Microsoft-Windows-Security-Auditing", "4625", "ログオン")
                                          frmRule.dgvApplicationLog.Rows.Add("対象", "警告", "アプリＢ", "*", "*")
                                          frmRule.dgvService.Rows.Add("WinSvrAlerter", "開始")
                                          If blnSave Then frmRule.btnSave.PerformClick() Else frmRule.btnCancel.PerformClick()
                                      End Sub), frm As frmMain = StartTool()
            ' The rule editor opens modally and the answer saves it. The asserts then expect the
            ' main window's grids to show what was saved.
            frm.btnRuleSetting.PerformClick()
            Assert.Equal({"除外", "失敗の監査", "Microsoft-Windows-Security-Auditing", "4625", "ログオン"}, frm.dgvSecurityLog.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
            Assert.Equal("アプリＢ", frm.dgvApplicationLog.Rows(0).Cells(2).Value)
            Assert.Equal("開始", frm.dgvService.Rows(0).Cells(1).Value)
            ' The System grid still holds only its original rule, so rows saved from other grids
            ' did not spill into it.
            Assert.Equal(1, frm.dgvSystemLog.Rows.Count)
            Dim bytSaved As Byte() = File.ReadAllBytes(PathOf("Rules.txt"))
            ' The rule file is Shift_JIS text with one semicolon-separated line per rule: the log
            ' name first, then the grid's cells.
            Assert.Contains("Application;対象;警告;アプリＢ;*;*", Encoding.GetEncoding("Shift_JIS").GetString(bytSaved))

            ' On the second pass the same rows are added but the editor is cancelled, so the file
            ' bytes and the main grids must stay as the first save left them.
            blnSave = False
            frm.btnRuleSetting.PerformClick()
            Assert.Equal(bytSaved, File.ReadAllBytes(PathOf("Rules.txt")))
            Assert.Equal(1, frm.dgvApplicationLog.Rows.Count)
            ' Neither pass raised a message box.
            Assert.Empty(dlg.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LoadRules_LineWithTooFewFieldsFailsWithTheReason()
        ' Three fields are fewer than the five columns that an event log rule fills.
        WriteRules("System;対象;*")
        Dim strError As String = ""
        Using dlg As New Dialogs()
            ' The grid widths match the rule grids: five columns for each event log and two for
            ' services. Dialogs closes any message box that LoadRules shows, so the call can
            ' return its -1.
            Assert.Equal(-1, LoadRules(PathOf("Rules.txt"), strError, Grid(5), Grid(5), Grid(5), Grid(2)))
        End Using
        Assert.Contains("のロードに失敗しました！", strError)
    End Sub

    <Fact>
    Public Sub C4_SettingsRefuseBadInputAndSaveWhatLoadSettingsReadsBack()
        WriteRules()
        WriteSettings(5)
        Dim strBefore As String = File.ReadAllText(PathOf("Settings.xml"))
        Dim strAfterRefusals As String = Nothing
        Using dlg As Dialogs = Answer(Sub(f)
                                          Dim frmApl As frmAplSettings = TryCast(f, frmAplSettings)
                                          If frmApl Is Nothing Then Return
                                          ' An empty SMTP server is refused first. Then 1441 is
                                          ' refused as one above the top of the 2–1440 minute
                                          ' range, and the file must be byte-for-byte as before.
                                          frmApl.txtSmtpServer.Text = ""
                                          frmApl.btnSave.PerformClick()
                                          frmApl.txtSmtpServer.Text = "mail.example.jp"
                                          frmApl.txtInterval.Text = "1441"
                                          frmApl.btnSave.PerformClick()
                                          strAfterRefusals = File.ReadAllText(PathOf("Settings.xml"))
                                          ' 1440 is the upper limit itself, so this save is
                                          ' accepted together with a two-address recipient list
                                          ' and SMTP credentials.
                                          frmApl.txtInterval.Text = "1440"
                                          frmApl.txtMailTo.Text = "a@example.jp;b@example.jp"
                                          frmApl.chkCredential.Checked = True
                                          frmApl.txtSmtpAccountID.Text = "alerter"
                                          frmApl.txtSmtpPassword.Text = "p@ssw0rd"
                                          frmApl.btnSave.PerformClick()
                                      End Sub), frm As frmMain = StartTool()
            frm.btnAplSetting.PerformClick()
            ' Each refused save produced exactly one warning, in the order the refusals were made.
            Assert.Equal({"SMTPサーバを指定してください。", "イベントログの監視間隔（2分～1440分）を正しく指定してください。"}, dlg.Messages)
            Assert.Equal(strBefore, strAfterRefusals)
            Assert.Equal("1440", frm.txtInterval.Text)
            Assert.Equal("a@example.jp;b@example.jp", frm.txtMailTo.Text)
        End Using

        Dim strSaved As String = File.ReadAllText(PathOf("Settings.xml"))
        ' The typed password does not appear in the file as written, yet LoadSettings returns it.
        ' It is stored in a form that LoadSettings turns back into the original text.
        Assert.DoesNotContain("p@ssw0rd", strSaved)
        ' The shared values are cleared first, so the asserts pass only if LoadSettings sets them
        ' from the file.
        intInterval = 0
        strSmtpPassword = ""
        LoadSettings(PathOf("Settings.xml"))
        Assert.Equal(1440, intInterval)
        Assert.Equal("mail.example.jp", strSmtpServer)
        ' A ticked credential box is stored and read back as 1.
        Assert.Equal(1, intSmtpCredential)
        Assert.Equal("p@ssw0rd", strSmtpPassword)
    End Sub

    <Fact>
    Public Sub C5_StartAndStopTheServiceLockAndUnlockTheEditors()
        WriteRules()
        WriteSettings(5)
        Using dlg As Dialogs = Answer(Sub(f) Return), frm As frmMain = StartTool()
            ' Start sets the service to Running, and the main window then shows 開始 and disables
            ' both settings editors. Stop reverses all three.
            frm.btnStart.PerformClick()
            Assert.Equal("開始", frm.lblStatus.Text)
            Assert.False(frm.btnAplSetting.Enabled)
            Assert.False(frm.ConfRuleToolStripMenuItem.Enabled)
            frm.btnStop.PerformClick()
            Assert.Equal("停止", frm.lblStatus.Text)
            Assert.True(frm.btnAplSetting.Enabled)
            Assert.True(frm.ConfRuleToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub C6C7_HelpFileShipsBesideTheToolAndAboutShowsTitleAndVersion()
        WriteRules()
        WriteSettings(5)
        Dim strTitle As String = Nothing
        Dim strVersion As String = Nothing
        Using dlg As Dialogs = Answer(Sub(f)
                                          Dim frmVer As frmAbout = TryCast(f, frmAbout)
                                          If frmVer Is Nothing Then Return
                                          strTitle = frmVer.lblTitle.Text
                                          strVersion = frmVer.lblVersion.Text
                                          frmVer.btnOK.PerformClick()
                                      End Sub), frm As frmMain = StartTool()
            ' The title and version come from the assembly, so this expects version 1.0.0.0.
            frm.HelpVersionToolStripMenuItem.PerformClick()
            Assert.Equal("WinSvrAlerter設定ツール", strTitle)
            Assert.Equal("バージョン 1.0.0.0", strVersion)

            frm.HelpTopicsToolStripMenuItem.PerformClick()
            ' HelpNamespace is resolved beside the tool. The first four bytes, ITSF, are the
            ' signature of a compiled HTML Help file.
            Dim bytHelp As Byte() = File.ReadAllBytes(PathOf(frm.HelpProvider1.HelpNamespace))
            Assert.Equal("ITSF", Encoding.ASCII.GetString(bytHelp, 0, 4))
        End Using
    End Sub

End Class
