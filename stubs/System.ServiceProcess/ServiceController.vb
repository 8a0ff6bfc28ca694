' Stand-in for the Windows service control manager, which this machine lacks. Each service is a
' file in the folder "services" beside the program, named as the service and holding the name of
' its state (Running, Stopped, Paused, ...). Adding a file adds a service.
Imports System.IO
Imports System.Linq
Imports System.Threading

Public Enum ServiceControllerStatus
    Stopped
    StartPending
    StopPending
    Running
    ContinuePending
    PausePending
    Paused
End Enum

Public Class ServiceController
    Inherits System.ComponentModel.Component

    Private ReadOnly strName As String

    Public Sub New(ByVal name As String)
        strName = name
    End Sub

    Public ReadOnly Property ServiceName() As String
        Get
            Return strName
        End Get
    End Property

    ' An unknown service throws InvalidOperationException, as Windows does.
    Public ReadOnly Property Status() As ServiceControllerStatus
        Get
            If Not File.Exists(StatusFile()) Then
                Throw New InvalidOperationException("Service " & strName & " was not found on this computer.")
            End If
            Return CType([Enum].Parse(GetType(ServiceControllerStatus), File.ReadAllText(StatusFile()).Trim()), ServiceControllerStatus)
        End Get
    End Property

    Public Sub Start()
        SetStatus(ServiceControllerStatus.Running)
    End Sub

    Public Sub [Stop]()
        SetStatus(ServiceControllerStatus.Stopped)
    End Sub

    Public Sub [Continue]()
        SetStatus(ServiceControllerStatus.Running)
    End Sub

    Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
        Dim dtEnd As Date = Now.Add(timeout)
        While Status <> desiredStatus
            If Now > dtEnd Then Throw New TimeoutException("The service did not reach " & desiredStatus.ToString() & " in time.")
            Thread.Sleep(100)
        End While
    End Sub

    Public Shared Function GetServices() As ServiceController()
        If Not Directory.Exists(ServiceFolder()) Then Return New ServiceController() {}
        Return Directory.GetFiles(ServiceFolder()).Select(Function(f) New ServiceController(Path.GetFileName(f))).ToArray()
    End Function

    Private Sub SetStatus(ByVal newStatus As ServiceControllerStatus)
        ' Reading the state first throws for an unknown service.
        If Status <> newStatus Then File.WriteAllText(StatusFile(), newStatus.ToString())
    End Sub

    Private Function StatusFile() As String
        Return Path.Combine(ServiceFolder(), strName)
    End Function

    Private Shared Function ServiceFolder() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "services")
    End Function

End Class
