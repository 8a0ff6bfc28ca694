Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading

''' <summary>
''' Answers the modal windows that the programs open while a test runs: each message box is
''' recorded and closed, and each other dialog is handed once a showing to the test's own answer.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answer As Action(Of Form)
    Private ReadOnly answered As New HashSet(Of Form)
    Private answerError As Exception
    Private WithEvents tmrWatch As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(Optional ByVal answer As Action(Of Form) = Nothing)
        ' The programs run under Application.Run, which installs this context; events that
        ' complete on other threads come back to this one through it.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Me.answer = answer
        tmrWatch.Start()
    End Sub

    Private Sub tmrWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrWatch.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not frm.Modal OrElse Not answered.Add(frm) Then Continue For
            ' A dialog shown again is answered again.
            AddHandler frm.FormClosed, Sub(sender2, e2) answered.Remove(DirectCast(sender2, Form))
            Dim fldText As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If fldText IsNot Nothing Then
                Messages.Add(CStr(fldText.GetValue(frm)))
                frm.Close()
            ElseIf answer Is Nothing Then
                ' A dialog that the test did not expect is recorded by its title and closed.
                Messages.Add(frm.Text)
                frm.Close()
            Else
                ' Run outside this tick, so that the message boxes that the answer opens are
                ' closed by the next ticks.
                Dim target As Form = frm
                frm.BeginInvoke(New MethodInvoker(Sub() RunAnswer(target)))
            End If
        Next
    End Sub

    ''' <summary>A failed answer closes its dialog and fails the test when this helper is disposed.</summary>
    Private Sub RunAnswer(ByVal frm As Form)
        Try
            answer(frm)
        Catch ex As Exception
            answerError = ex
            frm.Close()
        End Try
    End Sub

    ''' <summary>Handles the window's events until the condition holds or the time runs out.</summary>
    Public Shared Function PumpUntil(ByVal condition As Func(Of Boolean), ByVal seconds As Double) As Boolean
        Dim dtEnd As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > dtEnd Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrWatch.Dispose()
        If answerError IsNot Nothing Then Throw New Exception("The answer to a dialog failed.", answerError)
    End Sub
End Class

''' <summary>The files that both programs read beside their executables.</summary>
Friend Module ProgramFiles

    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Public Function PathOf(ByVal strName As String) As String
        Return Path.Combine(Folder, strName)
    End Function

    Public Sub WriteRules(ByVal ParamArray strLines As String())
        File.WriteAllLines(PathOf("Rules.txt"), strLines, Encoding.GetEncoding("Shift_JIS"))
    End Sub

    Public Sub WriteSettings(ByVal intInterval As Integer, Optional ByVal intSmtpPort As Integer = 25)
        File.WriteAllText(PathOf("Settings.xml"), _
            "<?xml version=""1.0"" encoding=""UTF-8""?><WinSvrAlerter><INTERVAL>" & intInterval & "</INTERVAL>" & _
            "<SMTPSERVER>127.0.0.1</SMTPSERVER><SMTPPORT>" & intSmtpPort & "</SMTPPORT>" & _
            "<MAILFROM>alerter@localhost</MAILFROM><MAILTO>admin@localhost</MAILTO><MAILSUBJECT>監視結果</MAILSUBJECT>" & _
            "<SMTPMAILCREDENTIAL>0</SMTPMAILCREDENTIAL><SMTPMAILACCOUNTID></SMTPMAILACCOUNTID>" & _
            "<SMTPMAILPASSWORD></SMTPMAILPASSWORD><SMTPMAILSSL>0</SMTPMAILSSL></WinSvrAlerter>")
    End Sub

    ''' <summary>Sets a service's state in the service manager's stand-in; Nothing removes it.</summary>
    Public Sub SetService(ByVal strName As String, ByVal strStatus As String)
        Dim strFile As String = PathOf(Path.Combine("services", strName))
        If strStatus Is Nothing Then File.Delete(strFile) Else File.WriteAllText(strFile, strStatus)
    End Sub

    ''' <summary>Starts without a registration file, so each program runs unregistered.</summary>
    Public Sub Unregister()
        File.Delete(PathOf("Registration.xml"))
    End Sub

    Public Function Grid(ByVal intColumns As Integer, ByVal ParamArray rows As String()()) As DataGridView
        Dim dgv As New DataGridView With {.AllowUserToAddRows = False, .ColumnCount = intColumns}
        For Each row As String() In rows
            dgv.Rows.Add(row)
        Next
        Return dgv
    End Function

End Module

''' <summary>
''' A mail server on this machine for the tests: it takes each message over SMTP and keeps its
''' text, the body decoded.
''' </summary>
Friend NotInheritable Class SmtpReceiver
    Implements IDisposable

    Public ReadOnly Messages As New Concurrent.ConcurrentQueue(Of String)
    Public ReadOnly Port As Integer
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)

    Public Sub New()
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim thrServe As New Thread(AddressOf Serve) With {.IsBackground = True}
        thrServe.Start()
    End Sub

    Private Sub Serve()
        Try
            Do
                Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream, Encoding.ASCII)
                    Dim writer As New StreamWriter(stream, Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                    Dim sbData As StringBuilder = Nothing
                    writer.WriteLine("220 localhost")
                    Do
                        Dim strLine As String = reader.ReadLine()
                        If strLine Is Nothing Then Exit Do
                        If sbData IsNot Nothing Then
                            If strLine = "." Then
                                Messages.Enqueue(Decode(sbData.ToString()))
                                sbData = Nothing
                                writer.WriteLine("250 OK")
                            Else
                                sbData.Append(strLine).Append(vbCrLf)
                            End If
                        ElseIf strLine.StartsWith("DATA") Then
                            sbData = New StringBuilder()
                            writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        ElseIf strLine.StartsWith("QUIT") Then
                            writer.WriteLine("221 Bye")
                            Exit Do
                        Else
                            writer.WriteLine("250 OK")
                        End If
                    Loop
                End Using
            Loop
        Catch ex As SocketException
            ' The listener was stopped.
        End Try
    End Sub

    ''' <summary>The headers, then the body: Mono sends a body that is not ASCII in base64.</summary>
    Private Shared Function Decode(ByVal strMessage As String) As String
        Dim intBody As Integer = strMessage.IndexOf(vbCrLf & vbCrLf)
        Dim strHeaders As String = strMessage.Substring(0, intBody)
        Dim strBody As String = strMessage.Substring(intBody + 4)
        If strHeaders.Contains("Content-Transfer-Encoding: base64") Then
            strBody = Encoding.UTF8.GetString(Convert.FromBase64String(strBody))
        End If
        Return strHeaders & vbCrLf & vbCrLf & strBody
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
    End Sub
End Class
