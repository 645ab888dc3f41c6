' Stand-in for Windows' service control manager (System.ServiceProcess.ServiceController), which
' Mono does not implement. Compiled into each part that uses it. The services' state lives in a
' folder on this machine: $SERVICEPROCESS_STATE, else <CommonApplicationData>/ServiceProcess, one
' subfolder per service name holding "program" (the registered program's path, written by the
' service's setup program), "status" (status name and process id) and "commands" (queued Stop and
' custom commands that the running ServiceBase.Run serves). A status whose process has died reads
' Stopped. Start runs the registered program under mono with MONO_IOMAP=all, its output in "log".
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO

Namespace Global.System.ServiceProcess

    ''' <summary>
    ''' Lacks the framework class's WaitForStatus, Pause, Continue, DisplayName and MachineName.
    ''' </summary>
    Public Class ServiceController
        Inherits ComponentModel.Component

        Private _status As ServiceControllerStatus?

        ''' <summary>
        ''' Setting the name neither validates it nor clears a status already read; the framework
        ''' class rejects invalid names and drops its cached state when the name changes.
        ''' </summary>
        Public Property ServiceName As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            ServiceName = name
        End Sub

        Public Shared Function GetServices() As ServiceController()
            Dim list As New List(Of ServiceController)
            If Directory.Exists(ServiceStore.Root) Then
                For Each d As String In Directory.GetDirectories(ServiceStore.Root)
                    If File.Exists(Path.Combine(d, "program")) Then list.Add(New ServiceController(Path.GetFileName(d)))
                Next
            End If
            Return list.ToArray()
        End Function

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                If Not _status.HasValue Then _status = ServiceStore.ReadStatus(Folder)
                Return _status.Value
            End Get
        End Property

        Public Sub Refresh()
            _status = Nothing
        End Sub

        Public Sub Start()
            If Status <> ServiceControllerStatus.Stopped Then Throw New InvalidOperationException("An instance of the service '" & ServiceName & "' is already running.")
            Dim program As String = File.ReadAllText(Path.Combine(Folder, "program")).Trim()
            If Not File.Exists(program) Then Throw New InvalidOperationException("Cannot start service " & ServiceName & ": " & program & " was not found.")
            Directory.CreateDirectory(Path.Combine(Folder, "commands"))
            For Each f As String In Directory.GetFiles(Path.Combine(Folder, "commands"))
                File.Delete(f)
            Next
            Dim si As New ProcessStartInfo("/bin/sh", "-c 'exec mono ""$SERVICEPROCESS_PROGRAM"" >>""$SERVICEPROCESS_LOG"" 2>&1'")
            si.UseShellExecute = False
            si.WorkingDirectory = Path.GetDirectoryName(program)
            si.EnvironmentVariables("MONO_IOMAP") = "all"
            si.EnvironmentVariables("SERVICEPROCESS_STATE") = ServiceStore.Root
            si.EnvironmentVariables("SERVICEPROCESS_NAME") = ServiceName
            si.EnvironmentVariables("SERVICEPROCESS_PROGRAM") = program
            si.EnvironmentVariables("SERVICEPROCESS_LOG") = Path.Combine(Folder, "log")
            Dim p As Process = Process.Start(si)
            ServiceStore.WriteStatus(Folder, ServiceControllerStatus.StartPending, p.Id)
            Refresh()
        End Sub

        ''' <summary>
        ''' Only queues a stop command and returns; the framework's Stop also stops the services
        ''' that depend on this one.
        ''' </summary>
        Public Sub [Stop]()
            Send("stop")
        End Sub

        Public Sub ExecuteCommand(ByVal command As Integer)
            Send(command.ToString())
        End Sub

        Private Sub Send(ByVal command As String)
            If Status = ServiceControllerStatus.Stopped Then Throw New InvalidOperationException("Cannot control service '" & ServiceName & "': it is not running.")
            ServiceStore.Queue(Folder, command)
            Refresh()
        End Sub

        Private ReadOnly Property Folder As String
            Get
                Dim d As String = ServiceStore.Folder(ServiceName)
                If Not File.Exists(Path.Combine(d, "program")) Then Throw New InvalidOperationException("Service " & ServiceName & " was not found on computer '.'.")
                Return d
            End Get
        End Property
    End Class

    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
        ContinuePending = 5
        PausePending = 6
        Paused = 7
    End Enum

    ' The state folder shared by the controllers, the running services and the setup program.
    Friend Module ServiceStore

        Public ReadOnly Property Root As String
            Get
                Dim r As String = Environment.GetEnvironmentVariable("SERVICEPROCESS_STATE")
                If String.IsNullOrEmpty(r) Then r = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "ServiceProcess")
                Return r
            End Get
        End Property

        Public Function Folder(ByVal name As String) As String
            Return Path.Combine(Root, name)
        End Function

        Public Function ReadStatus(ByVal dir As String) As ServiceControllerStatus
            Dim f As String = Path.Combine(dir, "status")
            If Not File.Exists(f) Then Return ServiceControllerStatus.Stopped
            Dim parts() As String = File.ReadAllText(f).Split(" "c)
            Dim st As ServiceControllerStatus = [Enum].Parse(GetType(ServiceControllerStatus), parts(0))
            If st <> ServiceControllerStatus.Stopped AndAlso Not IsAlive(CInt(parts(1))) Then st = ServiceControllerStatus.Stopped
            Return st
        End Function

        Public Sub WriteStatus(ByVal dir As String, ByVal st As ServiceControllerStatus, ByVal pid As Integer)
            Dim f As String = Path.Combine(dir, "status")
            File.WriteAllText(f & ".new", st.ToString() & " " & pid)
            If File.Exists(f) Then File.Replace(f & ".new", f, Nothing) Else File.Move(f & ".new", f)
        End Sub

        Public Sub Queue(ByVal dir As String, ByVal command As String)
            Dim f As String = Path.Combine(dir, "commands", DateTime.UtcNow.Ticks.ToString("D20") & "-" & Guid.NewGuid().ToString("N"))
            File.WriteAllText(f & ".new", command)
            File.Move(f & ".new", f & ".cmd")
        End Sub

        ' A process that has ended, or is left only as a zombie, is not alive.
        Private Function IsAlive(ByVal pid As Integer) As Boolean
            Try
                Return Not File.ReadAllText("/proc/" & pid & "/stat").Split(")"c)(1).Trim().StartsWith("Z")
            Catch
                Return False
            End Try
        End Function
    End Module
End Namespace
