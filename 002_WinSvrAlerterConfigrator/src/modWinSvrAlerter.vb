Imports System.ServiceProcess
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.IO


''' <summary>
''' Keeps the alerter's settings in shared module fields, loads and saves them as XML with the SMTP
''' password stored as TripleDES hex, and sends alert mail either synchronously or asynchronously.
''' CheckEventLog scans a Windows event log against an include/exclude rule grid, and
''' CheckServiceStatus compares installed services against a grid of expected states; both append
''' text blocks to a caller-supplied message string. LoadRules and SaveRules move the four rule
''' grids to and from a semicolon-separated Shift-JIS text file. For asynchronous mail, the
''' WithEvents field smtp routes the completion of the client it currently holds to
''' smtp_SendCompleted, which reports the result and resets mailsent.
''' </summary>
Module modWinSvrAlerter
    Public intInterval As Integer
    Public strSmtpServer As String
    Public intSmtpPort As Integer
    Public strMailSubject As String
    Public strMailFrom As String
    Public strMailTo As String
    ''' <summary>
    ''' Only the value 1 makes the send methods attach a NetworkCredential built from
    ''' strSmtpAccountID and strSmtpPassword; any other value sends without credentials.
    ''' </summary>
    Public intSmtpCredential As Integer
    ''' <summary>
    ''' Only the value 1 turns on EnableSsl in the send methods; any other value leaves it at the
    ''' SmtpClient default.
    ''' </summary>
    Public intSmtpSsl As Integer
    Public strSmtpAccountID As String
    ''' <summary>
    ''' Holds the decrypted password: LoadSettings passes the stored hex through Decrypt, and
    ''' SaveSettings passes this value through Encrypt before writing it.
    ''' </summary>
    Public strSmtpPassword As String
    ''' <summary>
    ''' CheckEventLog skips every entry whose TimeWritten is earlier than this value, so it decides
    ''' which part of the log is treated as new.
    ''' </summary>
    Public dtLastChecked As Date
    ''' <summary>
    ''' Because the field is declared WithEvents, assigning a new client detaches smtp_SendCompleted
    ''' from the previous instance and attaches it to the new one.
    ''' </summary>
    Private WithEvents smtp As SmtpClient
    ''' <summary>
    ''' Set to True only after SendAsync has accepted a message, and cleared both before a new send
    ''' starts and in the completion handler.
    ''' </summary>
    Private mailsent As Boolean


    ''' <summary>
    ''' Fills the shared settings fields from the child elements of the WinSvrAlerter root. Elements
    ''' that are missing or have unknown names leave their fields unchanged. Every error is shown in
    ''' a message box and none is rethrown, so fields assigned before a failing element keep their
    ''' new values.
    ''' </summary>
    Public Sub LoadSettings(ByVal strFilename As String)
        Dim objDoc As New Xml.XmlDocument
        Dim nodeSettings, nodeChild As Xml.XmlNode
        Dim nodeList As Xml.XmlNodeList
        Try
            With objDoc
                .PreserveWhitespace = False
                .Load(strFilename)
                ' The absolute path can only match the document element, so the list holds either
                ' zero nodes or one node.
                nodeList = .SelectNodes("/WinSvrAlerter")
                ' When the root has another name, the method returns before any field is touched.
                If nodeList.Count = 0 Then
                    MessageBox.Show("設定ファイル（" & strFilename & "）の内容が正しくありません！", _
                                My.Application.Info.Title, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation, _
                                MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                For Each nodeSettings In nodeList
                    ' Enumerating an XmlNode walks its child nodes. Comment nodes carry names such
                    ' as "#comment", so the Select Case ignores them.
                    For Each nodeChild In nodeSettings
                        Select Case nodeChild.Name
                            Case "INTERVAL"
                                ' Surrounding spaces are trimmed first, so " 60 " gives 60. Text
                                ' that is not numeric makes CInt throw, and the general handler
                                ' below catches it, so elements after that one are never read.
                                intInterval = CInt(Trim(nodeChild.InnerText))
                            Case "SMTPSERVER"
                                strSmtpServer = Trim(nodeChild.InnerText)
                            Case "SMTPPORT"
                                intSmtpPort = CInt(Trim(nodeChild.InnerText))
                            Case "MAILFROM"
                                strMailFrom = Trim(nodeChild.InnerText)
                            Case "MAILTO"
                                strMailTo = Trim(nodeChild.InnerText)
                            Case "MAILSUBJECT"
                                strMailSubject = Trim(nodeChild.InnerText)
                            Case "SMTPMAILCREDENTIAL"
                                intSmtpCredential = CInt(Trim(nodeChild.InnerText))
                            Case "SMTPMAILACCOUNTID"
                                strSmtpAccountID = Trim(nodeChild.InnerText)
                            Case "SMTPMAILPASSWORD"
                                ' Decrypt returns an empty string both for an empty element and
                                ' for text it cannot decrypt, so a damaged value becomes an empty
                                ' password without any error.
                                strSmtpPassword = Decrypt(Trim(nodeChild.InnerText))
                            Case "SMTPMAILSSL"
                                intSmtpSsl = CInt(Trim(nodeChild.InnerText))
                        End Select
                    Next
                Next
            End With
            objDoc = Nothing
        Catch ex As Xml.XmlException
            MessageBox.Show("設定ファイル（" & strFilename & "）のロードに失敗しました！" & vbCrLf _
                & ex.Message, _
                My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)
            objDoc = Nothing
        Catch ex As Exception
            MessageBox.Show("設定ファイル（" & strFilename & "）のロードに失敗しました！" & vbCrLf _
                & ex.Message, _
                My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)
            objDoc = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new document with the same element names that LoadSettings reads and writes it over
    ''' strFilename. Returns True on success; on failure it shows the error and returns False.
    ''' </summary>
    Public Function SaveSettings(ByVal strFilename As String) As Boolean
        Dim objDoc As New Xml.XmlDocument
        Try
            Dim objDec As Xml.XmlDeclaration
            objDec = objDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            objDoc.AppendChild(objDec)
            Dim nodeRoot As Xml.XmlElement
            Dim nodeSettings As Xml.XmlElement
            nodeRoot = objDoc.CreateElement("WinSvrAlerter")
            objDoc.AppendChild(nodeRoot)
            nodeSettings = objDoc.CreateElement("INTERVAL")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = intInterval.ToString()
            nodeSettings = objDoc.CreateElement("SMTPSERVER")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = strSmtpServer
            nodeSettings = objDoc.CreateElement("SMTPPORT")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = intSmtpPort.ToString()
            nodeSettings = objDoc.CreateElement("MAILFROM")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = strMailFrom
            nodeSettings = objDoc.CreateElement("MAILTO")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = strMailTo
            nodeSettings = objDoc.CreateElement("MAILSUBJECT")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = strMailSubject
            nodeSettings = objDoc.CreateElement("SMTPMAILCREDENTIAL")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = intSmtpCredential.ToString()
            nodeSettings = objDoc.CreateElement("SMTPMAILACCOUNTID")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = strSmtpAccountID
            nodeSettings = objDoc.CreateElement("SMTPMAILPASSWORD")
            nodeRoot.AppendChild(nodeSettings)
            ' The password is written only as the lowercase hex produced by Encrypt. If the
            ' password is Nothing, GetBytes inside Encrypt throws, and the general handler then
            ' returns False.
            nodeSettings.InnerText = Encrypt(strSmtpPassword)
            nodeSettings = objDoc.CreateElement("SMTPMAILSSL")
            nodeRoot.AppendChild(nodeSettings)
            nodeSettings.InnerText = intSmtpSsl.ToString()
            ' Save writes the UTF-8 encoding named in the declaration created above.
            objDoc.Save(strFilename)
            objDoc = Nothing
            Return True
        Catch ex As Xml.XmlException
            MessageBox.Show("設定ファイル（" & strFilename & "）の保存に失敗しました！" & vbCrLf _
                & ex.Message, _
                My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)
            objDoc = Nothing
            Return False
        Catch ex As Exception
            MessageBox.Show("設定ファイル（" & strFilename & "）の保存に失敗しました！" & vbCrLf _
                & ex.Message, _
                My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)
            objDoc = Nothing
            Return False
        End Try

    End Function

    ' Send Mail Synch
    Sub SendMail(ByVal strFrom As String, ByVal strTo As String, ByVal strSubject As String, ByVal strBody As String, _
        ByVal strSmtpServer As String, _
        ByVal intSmtpPort As Integer, ByVal intSmtpSsl As Integer, ByVal intSmtpCredential As Integer, _
        ByVal strSmtpAccountID As String, ByVal strSmtpPassword As String)

        ' Blocking variant that builds a new client on every call. The recipient string is passed
        ' whole to the MailMessage constructor, which parses it as comma-separated addresses,
        ' whereas SendMailAsync splits on semicolons.
        Dim objSmtpClient As SmtpClient = New SmtpClient()
        objSmtpClient.Host = strSmtpServer
        objSmtpClient.Port = intSmtpPort
        If intSmtpSsl = 1 Then
            objSmtpClient.EnableSsl = True
        End If
        If intSmtpCredential = 1 Then
            objSmtpClient.Credentials = New System.Net.NetworkCredential(strSmtpAccountID, strSmtpPassword)
        End If
        ' Using disposes the message once Send has returned or failed.
        Using objMailMessage As MailMessage = New MailMessage(strFrom, strTo, strSubject, strBody)
            Try
                ' Blocks until the server accepts the message or an error occurs. Failures are
                ' only shown in a message box, so the caller cannot tell whether the mail was
                ' sent.
                objSmtpClient.Send(objMailMessage)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub

    ' 非同期メール送信
    Public Sub SendMailAsync(ByVal strFrom As String, ByVal strTo As String, ByVal strSubject As String, ByVal strBody As String, _
        ByVal strSmtpServer As String, _
        ByVal intSmtpPort As Integer, ByVal intSmtpSsl As Integer, ByVal intSmtpCredential As Integer, _
        ByVal strSmtpAccountID As String, ByVal strSmtpPassword As String)
        ' 非同期でメールを送信する
        Try
            ' Cleared first, so a failure anywhere below leaves it False.
            mailsent = False
            Dim objMailMessage As New MailMessage
            With objMailMessage
                .From = New MailAddress(strFrom)
                ' Recipients are separated by semicolons and trimmed, so "a@x; b@y" gives two
                ' addresses. An empty piece, as a trailing ";" produces, makes Add throw, and no
                ' mail is sent.
                For Each strMailAddress As String In strTo.Split(";"c)
                    .[To].Add(Trim(strMailAddress))
                Next
                .Subject = strSubject
                .Body = strBody
            End With

            ' A client of its own for each send: the last one may still count its send as running
            ' (until smtp_SendCompleted returns), and it keeps that send's SSL and credentials.
            smtp = New SmtpClient()
            smtp.Host = strSmtpServer
            smtp.Port = intSmtpPort
            smtp.Timeout = 60000
            If intSmtpSsl = 1 Then
                smtp.EnableSsl = True
            End If
            If intSmtpCredential = 1 Then
                smtp.Credentials = New System.Net.NetworkCredential(strSmtpAccountID, strSmtpPassword)
            End If
            ' SendAsync returns at once. The first recipient's address is passed as the user
            ' state, which returns as e.UserState in smtp_SendCompleted and labels the result
            ' dialogs.
            smtp.SendAsync(objMailMessage, objMailMessage.[To].Item(0).Address)
            ' Reached only when SendAsync did not throw.
            mailsent = True

        Catch ex As Exception
            ' Covers invalid addresses and failures to start the send. Errors that happen during
            ' the transfer arrive later in e.Error instead.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ' メール送信完了時に呼び出される
    Public Sub smtp_SendCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs) Handles smtp.SendCompleted
        ' ユーザー状態に設定した文字列を取得
        Dim userstate As String = e.UserState.ToString()

        ' メール送信がキャンセルされたか調べる
        If e.Cancelled Then
            ' Cancellation is checked before e.Error, and a send counts as successful only when it
            ' was not cancelled and no error was set.
            MessageBox.Show(userstate + "宛てのメール送信がキャンセルされました。")
        Else
            ' エラーが発生したか調べる
            If e.[Error] Is Nothing Then

                MessageBox.Show(userstate + "宛てのメール送信が正常に行われました。")
            Else
                ' The failure dialog shows the first recipient's address and the transfer's own
                ' error text.
                MessageBox.Show(userstate + "宛てのメール送信が失敗しました。" + vbCrLf + e.[Error].Message)
            End If
        End If
        ' Clean up.
        mailsent = False
    End Sub

    ''' <summary>
    ''' Opens the named log on the local machine (".") and rebuilds strMailMessage from an empty
    ''' string. Entries at or after dtLastChecked that ExtractEventLog selects are appended in
    ''' newest-first order.
    ''' </summary>
    Public Sub CheckEventLog(ByVal strLogName As String, ByVal dgvLogRule As DataGridView, ByRef strMailMessage As String)
        Dim el As New EventLog(strLogName, ".")
        strMailMessage = ""
        ' Entries are indexed oldest first, so stepping down from Count - 1 lists the newest
        ' first. The loop does not stop at the first old entry; it visits the whole log.
        For i As Integer = el.Entries.Count - 1 To 0 Step -1
            ' 過去ログを無視する
            If el.Entries(i).TimeWritten >= dtLastChecked Then
                ' A return value of 1 means the rule grid selected the entry; 0 means no include
                ' rule matched or the last matching rule was an exclude.
                If ExtractEventLog(el.Entries(i), dgvLogRule) = 1 Then
                    strMailMessage = strMailMessage & AssembleEventLogMessage(el.Entries(i))
                End If
            End If
        Next
        ' Releases the log handle once all entries have been visited.
        el.Dispose()
    End Sub

    ''' <summary>
    ''' The Japanese labels returned here are the values that column 1 of a rule grid is compared
    ''' against. Entry types not listed give an empty string.
    ''' </summary>
    Public Function GetEntryType(ByVal logEntry As EventLogEntry) As String
        Dim strEntryType As String = ""
        Select Case logEntry.EntryType
            Case EventLogEntryType.Error
                strEntryType = "エラー"
            Case EventLogEntryType.Warning
                strEntryType = "警告"
            Case EventLogEntryType.Information
                strEntryType = "情報"
            Case EventLogEntryType.SuccessAudit
                strEntryType = "成功の監査"
            Case EventLogEntryType.FailureAudit
                strEntryType = "失敗の監査"
        End Select
        Return strEntryType
    End Function

    ''' <summary>
    ''' Keeps the low 16 bits of InstanceId, which is the event ID users see. For example,
    ''' 0xC0000404 has hex "C0000404"; its last four digits "0404" give 1028. A short ID such as
    ''' 7036 (hex "1B7C") comes back unchanged.
    ''' </summary>
    Public Function GetEventId16(ByVal logEntry As EventLogEntry) As Integer
        Return CInt("&H" & Microsoft.VisualBasic.Strings.Right(Hex(logEntry.InstanceId), 4))
    End Function

    Public Function GetCategory(ByVal logEntry As EventLogEntry) As String

        ' Category returns "(0)" when an entry has none, and this replaces it with "なし" for
        ' display only. ExtractEventLog compares the raw Category, so a rule has to contain "(0)"
        ' to match such entries.
        If logEntry.Category = "(0)" Then
            Return "なし"
        End If
        Return logEntry.Category
    End Function

    ''' <summary>
    ''' Rule columns are: 0 action ("対象" to include, "除外" to exclude), 1 type label, 2 source, 3
    ''' decimal event ID, 4 category, where "*" matches anything. Every row is checked in order and
    ''' the last matching row decides the result.
    ''' </summary>
    Public Function ExtractEventLog(ByVal logEntry As EventLogEntry, _
        ByVal dgvLogRule As DataGridView) As Integer

        ' Starts at 0, so an entry matched by no include row is never selected.
        Dim res As Integer = 0
        ' 対象ルール
        Dim bRule_Target As Boolean
        Dim bRule_Source As Boolean
        Dim bRule_EventId As Boolean
        Dim bRule_Category As Boolean

        ' For example, rows [対象,*,*,*,*] and then [除外,警告,*,*,*]: a warning entry is set to 1 by
        ' the first row and back to 0 by the second, while an error entry stays 1.
        For i As Integer = 0 To dgvLogRule.Rows.Count - 1
            ' Rows whose action cell holds anything else, including an empty row, change nothing.
            If dgvLogRule.Rows(i).Cells(0).Value = "対象" Then
                bRule_Target = (dgvLogRule.Rows(i).Cells(1).Value = "*" Or _
                    dgvLogRule.Rows(i).Cells(1).Value = GetEntryType(logEntry))
                If bRule_Target Then
                    bRule_Source = (dgvLogRule.Rows(i).Cells(2).Value = "*" Or _
                        dgvLogRule.Rows(i).Cells(2).Value = logEntry.Source)
                    If bRule_Source Then
                        ' The ID is compared as decimal text of the 16-bit value, so a rule must
                        ' read "7036", not "1B7C".
                        bRule_EventId = (dgvLogRule.Rows(i).Cells(3).Value = "*" Or _
                            dgvLogRule.Rows(i).Cells(3).Value = GetEventId16(logEntry).ToString())
                        If bRule_EventId Then
                            bRule_Category = (dgvLogRule.Rows(i).Cells(4).Value = "*" Or _
                                dgvLogRule.Rows(i).Cells(4).Value = logEntry.Category)
                            If bRule_Category Then
                                res = 1
                            End If
                        End If
                    End If
                End If
            ElseIf dgvLogRule.Rows(i).Cells(0).Value = "除外" Then
                ' Exclude rows use the same four tests as include rows; a full match resets the
                ' result to 0.
                bRule_Target = (dgvLogRule.Rows(i).Cells(1).Value = "*" Or _
                    dgvLogRule.Rows(i).Cells(1).Value = GetEntryType(logEntry))
                If bRule_Target Then
                    bRule_Source = (dgvLogRule.Rows(i).Cells(2).Value = "*" Or _
                        dgvLogRule.Rows(i).Cells(2).Value = logEntry.Source)
                    If bRule_Source Then
                        bRule_EventId = (dgvLogRule.Rows(i).Cells(3).Value = "*" Or _
                            dgvLogRule.Rows(i).Cells(3).Value = GetEventId16(logEntry).ToString())
                        If bRule_EventId Then
                            bRule_Category = (dgvLogRule.Rows(i).Cells(4).Value = "*" Or _
                                dgvLogRule.Rows(i).Cells(4).Value = logEntry.Category)
                            If bRule_Category Then
                                res = 0
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' Returns 1 for selected and 0 otherwise.
        Return res
    End Function

    Public Function AssembleEventLogMessage(ByVal logEntry As EventLogEntry) As String
        Dim strMessage As String = ""
        Dim strLine As String = "-------------------------------"
        ' The date shown is TimeGenerated, whereas the filter in CheckEventLog uses TimeWritten.
        ' The category comes from GetCategory, so uncategorized entries display "なし".
        strMessage = "種類: " & GetEntryType(logEntry) & vbTab & _
            "日付時刻: " & logEntry.TimeGenerated & vbCrLf & _
            "ソース: " & logEntry.Source & vbTab & _
            "イベントID: " & GetEventId16(logEntry) & vbCrLf & _
            "タスクのカテゴリ: " & vbTab & _
            "" & GetCategory(logEntry) & vbCrLf & _
            "メッセージ: " & vbCrLf & _
            logEntry.Message & vbCrLf & _
            strLine & vbCrLf
        Return strMessage
    End Function

    ''' <summary>
    ''' Unlike CheckEventLog, this method does not reset strMailMessage; its blocks are appended
    ''' after whatever text the caller passes in. It first adds a block for each installed service
    ''' whose state differs from its row, then a not-found block for each row that matched no
    ''' service.
    ''' </summary>
    Public Sub CheckServiceStatus(ByVal dgvService As DataGridView, ByRef strMailMessage As String)

        ' A VB array bound is an upper index, so this array holds Rows.Count + 1 elements; the
        ' loops use only indexes 0 to Count - 1, one per row.
        Dim intServiceExist(dgvService.Rows.Count) As Integer
        For i As Integer = 0 To dgvService.Rows.Count - 1
            intServiceExist(i) = 0
        Next

        ' Takes a snapshot of the local machine's services. Every row is compared against every
        ' service in it.
        Dim svcs As ServiceController() = ServiceController.GetServices()
        ' Check if currunt service status is different from the target status
        For Each svcProc As ServiceController In svcs
            ' ExtractServiceStatus also marks the matching rows in intServiceExist, so the loop
            ' below depends on this call being made for every service.
            If ExtractServiceStatus(svcProc, dgvService, intServiceExist) = 1 Then
                strMailMessage = strMailMessage & AssembleServiceMessage(svcProc)
            End If
            ' Each controller is disposed right after its message is built, because
            ' AssembleServiceMessage still reads its status.
            svcProc.Dispose()
        Next

        For i As Integer = 0 To dgvService.Rows.Count - 1
            If intServiceExist(i) = 0 Then
                ' A flag still at 0 means no installed service had that exact service name.
                strMailMessage = strMailMessage & AssembleServiceNotFoundMessage(CStr(dgvService.Rows(i).Cells(0).Value))
            ElseIf intServiceExist(i) = 1 Then

            End If
        Next

    End Sub

    Public Function GetServiceName(ByVal svcProc As ServiceController) As String
        Return svcProc.ServiceName
    End Function

    ''' <summary>
    ''' Returns the Japanese label that column 1 of the service grid is compared against.
    ''' </summary>
    Public Function GetServiceStatus(ByVal svcProc As ServiceController) As String
        Dim strStatus As String = ""
        Try
            Select Case svcProc.Status
                Case ServiceControllerStatus.ContinuePending
                    strStatus = "再開中"
                Case ServiceControllerStatus.Paused
                    strStatus = "一時停止"
                Case ServiceControllerStatus.PausePending
                    strStatus = "一時停止中"
                Case ServiceControllerStatus.Running
                    strStatus = "開始"
                Case ServiceControllerStatus.StartPending
                    strStatus = "開始中"
                Case ServiceControllerStatus.Stopped
                    strStatus = "停止"
                Case ServiceControllerStatus.StopPending
                    strStatus = "停止中"
            End Select
        Catch ex As InvalidOperationException
            ' Querying Status throws InvalidOperationException when the service cannot be reached,
            ' and the label "サービス名エラー" is returned in that case.
            strStatus = "サービス名エラー"
        End Try

        Return strStatus
    End Function

    ''' <summary>
    ''' Matches column 0 against ServiceName, not the display name. For example, a row ("Spooler",
    ''' "開始") with the spooler stopped gives the status "停止", which differs, so the result is 1.
    ''' </summary>
    Public Function ExtractServiceStatus(ByVal svcProc As ServiceController, _
        ByVal dgvService As DataGridView, _
        ByRef intServiceExist As Integer()) As Integer

        Dim res As Integer = 0
        For i As Integer = 0 To dgvService.Rows.Count - 1
            If dgvService.Rows(i).Cells(0).Value = GetServiceName(svcProc) Then
                ' Each row that names this service is marked as found, even when its state
                ' matches.
                intServiceExist(i) = 1
                ' A duplicate row with another expected state also counts, so any mismatching row
                ' is enough to return 1.
                If dgvService.Rows(i).Cells(1).Value <> GetServiceStatus(svcProc) Then
                    res = 1
                End If
            End If
        Next
        Return res
    End Function

    ''' <summary>
    ''' Reads the status again through GetServiceStatus, so it shows the state current when the
    ''' message is built.
    ''' </summary>
    Public Function AssembleServiceMessage(ByVal svcProc As ServiceController) As String
        Dim strMessage As String = ""
        Dim strLine As String = "-------------------------------"
        strMessage = "サービス名: " & GetServiceName(svcProc) & vbTab & _
            "状態: " & GetServiceStatus(svcProc) & vbCrLf & _
            strLine & vbCrLf
        Return strMessage
    End Function

    ''' <summary>
    ''' Used for rows that CheckServiceStatus found in no installed service; the name comes from the
    ''' grid cell.
    ''' </summary>
    Public Function AssembleServiceNotFoundMessage(ByVal strService As String) As String
        Dim strMessage As String = ""
        Dim strLine As String = "-------------------------------"
        strMessage = "サービス名: " & strService & vbTab & _
            "<--- Not found!" & vbCrLf & _
            strLine & vbCrLf
        Return strMessage
    End Function

    Public Sub StartService(ByVal svcProc As ServiceController)
        ' Any error from Start, Continue or the wait is ignored, and the method just returns.
        On Error Resume Next
        ' A start that fails still goes on to the wait, so the wait gives up after 30 seconds.
        If svcProc.Status = ServiceControllerStatus.Stopped Then
            svcProc.Start()
            svcProc.WaitForStatus(ServiceControllerStatus.Running, New TimeSpan(0, 0, 30))
        ElseIf svcProc.Status = ServiceControllerStatus.Paused Then
            ' A paused service is resumed rather than started. Services in other states, such as a
            ' pending state, are left unchanged.
            svcProc.[Continue]()
            svcProc.WaitForStatus(ServiceControllerStatus.Running, New TimeSpan(0, 0, 30))
        End If
    End Sub

    Public Sub StopService(ByVal svcProc As ServiceController)
        ' Stop is called whatever the current state. An error, including the TimeoutException that
        ' WaitForStatus raises after 30 seconds, is ignored.
        On Error Resume Next
        svcProc.[Stop]()
        svcProc.WaitForStatus(ServiceControllerStatus.Stopped, New TimeSpan(0, 0, 30))
    End Sub

    ''' <summary>
    ''' LoadRules only appends rows, so the grids must be cleared first if loading should replace
    ''' their contents.
    ''' </summary>
    Sub ClearRules(ByRef dgvSystemLog As DataGridView, _
        ByRef dgvSecurityLog As DataGridView, _
        ByRef dgvApplicationLog As DataGridView, _
        ByRef dgvService As DataGridView)
        dgvSystemLog.Rows.Clear()
        dgvSecurityLog.Rows.Clear()
        dgvApplicationLog.Rows.Clear()
        dgvService.Rows.Clear()
    End Sub


    ''' <summary>
    ''' Each line has the form "Kind;value;value;…", where Kind selects the grid and unknown kinds
    ''' are skipped. Returns 0 on success and -1 after showing an error. A missing file throws when
    ''' the reader is created, before the Try, so that exception reaches the caller instead.
    ''' </summary>
    Public Function LoadRules(ByVal strFilename As String, ByRef strError As String, _
        ByRef dgvSystemLog As DataGridView, _
        ByRef dgvSecurityLog As DataGridView, _
        ByRef dgvApplicationLog As DataGridView, _
        ByRef dgvService As DataGridView) As Integer
        Dim strArray As String()
        Dim strLine As String
        ' テキストデータファイルの内容を一行ずつ読み、
        ' 配列strArrayの内容をdgvXXXに格納
        Dim sr As New StreamReader(strFilename, _
            System.Text.Encoding.GetEncoding("Shift-JIS"))

        ' テキストデータファイルの一行目を読み込む
        strLine = sr.ReadLine()

        Try
            ' テキストデータファイルの終わりまでくり返し
            While Not IsNothing(strLine)

                ' Splitting on ";" means a cell value containing a semicolon cannot be stored. For
                ' example, "Service;Spooler;開始;;;" gives six fields, and only the first
                ' ColumnCount fields after the kind are used.
                strArray = strLine.Split(";"c)

                ' System
                If strArray(0) = "System" Then
                    Dim intRow As Integer
                    Dim i As Integer
                    ' Each grid reads exactly ColumnCount fields after the kind. A line with fewer
                    ' fields throws IndexOutOfRangeException, and the rows already added stay in
                    ' the grids.
                    dgvSystemLog.Rows.Add()
                    intRow = dgvSystemLog.Rows.Count - 1
                    For i = 0 To dgvSystemLog.ColumnCount - 1
                        dgvSystemLog.Rows(intRow).Cells(i).Value = strArray(i + 1)
                    Next

                ElseIf strArray(0) = "Security" Then
                    Dim intRow As Integer
                    Dim i As Integer
                    dgvSecurityLog.Rows.Add()
                    intRow = dgvSecurityLog.Rows.Count - 1
                    For i = 0 To dgvSecurityLog.ColumnCount - 1
                        dgvSecurityLog.Rows(intRow).Cells(i).Value = strArray(i + 1)
                    Next

                ElseIf strArray(0) = "Application" Then
                    Dim intRow As Integer
                    Dim i As Integer
                    dgvApplicationLog.Rows.Add()
                    intRow = dgvApplicationLog.Rows.Count - 1
                    For i = 0 To dgvApplicationLog.ColumnCount - 1
                        dgvApplicationLog.Rows(intRow).Cells(i).Value = strArray(i + 1)
                    Next
                ElseIf strArray(0) = "Service" Then
                    Dim intRow As Integer
                    Dim i As Integer

                    dgvService.Rows.Add()
                    intRow = dgvService.Rows.Count - 1
                    For i = 0 To dgvService.ColumnCount - 1
                        dgvService.Rows(intRow).Cells(i).Value = strArray(i + 1)
                    Next
                End If

                ' ファイルから一行読み込む
                strLine = sr.ReadLine()
            End While

            sr.Close()

        Catch ex As Exception
            sr.Close()
            strError = "設定ファイル（" & strFilename & "）のロードに失敗しました！" & vbCrLf _
                & ex.Message
            MessageBox.Show(strError, _
                My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)

            ' Failure returns -1 after the reader has been closed and strError filled.
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Writes the same format that LoadRules reads and overwrites the file, with a line for every
    ''' row except each grid's last row, since the loops stop at Count - 2.
    ''' </summary>
    Public Function SaveRules(ByVal strFilename As String, ByVal strError As String, _
        ByRef dgvSystemLog As DataGridView, _
        ByRef dgvSecurityLog As DataGridView, _
        ByRef dgvApplicationLog As DataGridView, _
        ByRef dgvService As DataGridView) As Integer

        Dim intRow As Integer
        Dim intCol As Integer

        ' Written as Shift_JIS, which LoadRules also uses, so the Japanese labels in the cells
        ' survive a save and load cycle.
        Dim enc As System.Text.Encoding = _
            System.Text.Encoding.GetEncoding("Shift_JIS")
        Using sw As New StreamWriter(strFilename, False, enc)

            ' Event Log - System
            For intRow = 0 To dgvSystemLog.Rows.Count - 2
                ' An empty cell writes nothing, which leaves an empty field between two
                ' semicolons.
                sw.Write("System")
                For intCol = 0 To dgvSystemLog.ColumnCount - 1
                    sw.Write(";")
                    sw.Write(dgvSystemLog.Rows(intRow).Cells(intCol).Value)
                Next
                sw.WriteLine()
            Next

            ' Event Log - Security
            For intRow = 0 To dgvSecurityLog.Rows.Count - 2
                sw.Write("Security")
                For intCol = 0 To dgvSecurityLog.ColumnCount - 1
                    sw.Write(";")
                    sw.Write(dgvSecurityLog.Rows(intRow).Cells(intCol).Value)
                Next
                sw.WriteLine()
            Next
            ' Event Log - Application
            For intRow = 0 To dgvApplicationLog.Rows.Count - 2
                sw.Write("Application")
                For intCol = 0 To dgvApplicationLog.ColumnCount - 1
                    sw.Write(";")
                    sw.Write(dgvApplicationLog.Rows(intRow).Cells(intCol).Value)
                Next
                sw.WriteLine()
            Next
            ' Service
            For intRow = 0 To dgvService.Rows.Count - 2
                sw.Write("Service")

                ' サービス名、状態
                For intCol = 0 To dgvService.ColumnCount - 1
                    sw.Write(";")
                    sw.Write(dgvService.Rows(intRow).Cells(intCol).Value)
                Next
                ' Service lines get three extra empty fields. LoadRules reads only ColumnCount
                ' fields, so on load the padding is ignored.
                sw.Write(";")
                sw.Write(";")
                sw.Write(";")
                sw.WriteLine()
            Next
        End Using
    End Function


    ' 暗号化
    Public Function Encrypt(ByVal originalStr As String) As String

        ' 秘密かつ共有の鍵
        Dim strKey As String = "KEY_PLACEHOLDER!"
        ' TripleDES needs a 16- or 24-byte key and an 8-byte IV, and ASCII encoding gives one byte
        ' per character. These constants must match Decrypt exactly, or stored passwords will no
        ' longer decrypt.
        Dim baseKey As Byte() = System.Text.Encoding.ASCII.GetBytes(strKey)

        ' 暗号化の初期化ベクタ
        Dim strInit As String = "IV_PLACE"
        Dim baseVector As Byte() = _
            System.Text.Encoding.ASCII.GetBytes(strInit)


        ' 暗号化する文字列
        Dim baseString As Byte() = _
            System.Text.Encoding.UTF8.GetBytes(originalStr)

        ' SymmetricAlgorithmオブジェクトの作成
        Dim objDES As New _
            System.Security.Cryptography.TripleDESCryptoServiceProvider

        ' 共有する鍵と初期化ベクタを設定
        objDES.Key = baseKey
        ' Uses the provider's default CBC mode and PKCS7 padding, so the output is always a whole
        ' number of 8-byte blocks.
        objDES.IV = baseVector

        ' 暗号化オブジェクトの作成
        Dim objEncrypt As _
            System.Security.Cryptography.ICryptoTransform = _
            objDES.CreateEncryptor()

        ' 関連付けるストリームを用意
        Dim msOut As New System.IO.MemoryStream()
        ' The CryptoStream encrypts into msOut as bytes are written to it.
        Dim csOut As New System.Security.Cryptography.CryptoStream(msOut, _
            objEncrypt, System.Security.Cryptography.CryptoStreamMode.Write)

        ' 暗号化する文字列をストリームへ書き込む
        csOut.Write(baseString, 0, baseString.Length)
        ' Closing flushes the final padded block, so it must happen before ToArray reads msOut.
        ' For example, a 5-byte password gives 8 bytes of ciphertext, and an 8-byte password gives
        ' 16.
        csOut.Close()

        ' 暗号化された文字列を取得
        Dim baseResult As Byte() = msOut.ToArray()
        msOut.Close()

        ' 16進文字列に変換する
        Dim result As New System.Text.StringBuilder()
        For Each b As Byte In baseResult
            ' Each byte becomes two lowercase hex digits, so the stored text is twice the
            ' ciphertext length: 8 bytes give 16 characters.
            result.Append(b.ToString("x2"))
        Next b

        Return result.ToString()

    End Function

    ' 復号化
    Public Function Decrypt(ByVal encryptedStr As String) As String

        ' Must match the key and IV in Encrypt byte for byte.
        Dim strKey As String = "KEY_PLACEHOLDER!"
        Dim baseKey As Byte() = _
        System.Text.Encoding.ASCII.GetBytes(strKey)

        ' 暗号化の初期化用ベクタ
        Dim strInit As String = "IV_PLACE"
        Dim baseVector As Byte() = _
         System.Text.Encoding.ASCII.GetBytes(strInit)

        ' An empty element is returned as empty without any decryption attempt.
        If encryptedStr = "" Then
            Return ""
        End If
        Try
            ' 16進文字列をByte配列に変換
            Dim intData As Integer _
                = CInt(encryptedStr.Length / 2)
            ' The character count is halved with floating division and CInt rounding half to even:
            ' 17 characters give 8 bytes with the last digit ignored, while 19 give 10, so the
            ' last Substring throws and the method returns empty.
            Dim baseString(intData - 1) As Byte
            For i As Integer = 0 To intData - 1
                ' Each pair of hex digits becomes one byte, so "0a" gives 10. A non-hex pair
                ' throws FormatException, which the catch below handles.
                baseString(i) = Byte.Parse( _
                        encryptedStr.Substring(i * 2, 2), _
                        System.Globalization.NumberStyles.AllowHexSpecifier)
            Next i

            ' SymmetricAlgorithmオブジェクトの作成
            Dim objDES As New _
                System.Security.Cryptography.TripleDESCryptoServiceProvider

            ' 共有する鍵と初期化ベクタを設定
            objDES.Key = baseKey
            objDES.IV = baseVector

            ' 復号化オブジェクトの作成
            Dim objDecrypt As _
                System.Security.Cryptography.ICryptoTransform = _
                objDES.CreateDecryptor()

            ' 関連付けるストリームを用意
            Dim msOut As New System.IO.MemoryStream()
            Dim csOut As New System.Security.Cryptography.CryptoStream( _
                msOut, objDecrypt, _
                System.Security.Cryptography.CryptoStreamMode.Write)

            ' 復号化する文字列をストリームへ書き込む
            csOut.Write(baseString, 0, baseString.Length)
            ' Close decrypts the final block and strips the padding. A wrong key or damaged text
            ' throws CryptographicException here.
            csOut.Close()

            ' 復号化された文字列を取得
            Dim baseResult As Byte() = msOut.ToArray()
            msOut.Close()

            ' byte配列をstringへ
            Return System.Text.Encoding.UTF8.GetString(baseResult)

        Catch ex As Exception
            ' Every failure gives an empty string, so callers cannot tell a damaged value from an
            ' empty password.
            Return ""
        End Try
    End Function
End Module
