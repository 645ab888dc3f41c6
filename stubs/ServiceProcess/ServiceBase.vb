' Stand-in for Windows' service host (System.ServiceProcess.ServiceBase), which Mono does not
' implement. Run starts the service (OnStart), marks it Running in the state folder that
' ServiceController.vb describes, then polls its "commands" folder and serves Stop (OnStop) and
' custom commands (OnCustomCommand) until the service stops; then the process ends. The service's
' folder is the one named by SERVICEPROCESS_NAME (set by ServiceController.Start), else ServiceName.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO

Namespace Global.System.ServiceProcess

    Public Class ServiceBase
        Inherits ComponentModel.Component

        Private _folder As String
        Private _stopped As Boolean

        Public Property ServiceName As String = ""
        Public Property CanStop As Boolean = True

        Public Shared Sub Run(ByVal services() As ServiceBase)
            Dim svc As ServiceBase = services(0)
            Dim name As String = Environment.GetEnvironmentVariable("SERVICEPROCESS_NAME")
            svc._folder = ServiceStore.Folder(If(String.IsNullOrEmpty(name), svc.ServiceName, name))
            Dim queue As String = Path.Combine(svc._folder, "commands")
            Directory.CreateDirectory(queue)
            Dim pid As Integer = Process.GetCurrentProcess().Id
            ServiceStore.WriteStatus(svc._folder, ServiceControllerStatus.StartPending, pid)
            Try
                svc.OnStart(New String() {})
            Catch ex As Exception
                Console.Error.WriteLine("OnStart failed: " & ex.ToString())
                ServiceStore.WriteStatus(svc._folder, ServiceControllerStatus.Stopped, pid)
                Environment.Exit(1)
            End Try
            ServiceStore.WriteStatus(svc._folder, ServiceControllerStatus.Running, pid)
            Do Until svc._stopped
                Dim files() As String = Directory.GetFiles(queue, "*.cmd")
                Array.Sort(files)
                For Each f As String In files
                    Dim command As String = File.ReadAllText(f).Trim()
                    File.Delete(f)
                    If command = "stop" Then
                        If svc.CanStop Then svc.Stop()
                    Else
                        svc.OnCustomCommand(CInt(command))
                    End If
                    If svc._stopped Then Exit For
                Next
                Threading.Thread.Sleep(200)
            Loop
            Environment.Exit(0)
        End Sub

        Public Sub [Stop]()
            Dim pid As Integer = Process.GetCurrentProcess().Id
            ServiceStore.WriteStatus(_folder, ServiceControllerStatus.StopPending, pid)
            OnStop()
            ServiceStore.WriteStatus(_folder, ServiceControllerStatus.Stopped, pid)
            _stopped = True
        End Sub

        Protected Overridable Sub OnStart(ByVal args() As String)
        End Sub

        Protected Overridable Sub OnStop()
        End Sub

        Protected Overridable Sub OnCustomCommand(ByVal command As Integer)
        End Sub
    End Class
End Namespace
