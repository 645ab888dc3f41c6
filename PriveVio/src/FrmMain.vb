' Asks an updater executable stored beside the service whether updates exist and, on request, runs
' the update. On load the form finds the install folder, and tpGetCurrentStatus builds the service
' and updater paths, calls tpJustCheckForUpdates and shows the buttons that match the returned
' text. btnUpdate_Click reuses the stored updater path in UFN: it sends a custom command to a
' running service, polls until the service reports Stopped, then calls tpCheckForUpdates, which
' waits for the updater process to end. If an updater is already running, both updater calls bring
' it to the front rather than starting another copy.
Imports System.IO
Imports System.ServiceProcess ' Required for starting and stopping the service
Imports System.Threading

Public Class FrmMain
    Public SC As ServiceProcess.ServiceController
    Private ExecutingApp As System.Reflection.Assembly
    Private tpAppsDir As String
    ''' <summary>
    ''' UFN is set only in tpGetCurrentStatus, so btnUpdate_Click depends on the load-time check
    ''' having run first.
    ''' </summary>
    Private UFN As String

    ' ZalvaRex Service Status
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The install folder comes from the location of the running assembly, not from the current
        ' working directory.
        ExecutingApp = Reflection.Assembly.GetExecutingAssembly()
        tpAppsDir = System.IO.Path.GetDirectoryName(ExecutingApp.Location)

        ' This is a development mode hack. This application will always run from
        ' C:\Program Files (x86)\ZalvaRex Applications\ZalvaRex Service\ no matter where
        ' it is physically located. Kludgy, but it makes it easy to work in the development
        ' environment
        If tpAppsDir.Contains("Dev - 4.0") Then
            tpAppsDir = "C:\Program Files (x86)\ZalvaRex Applications\ZalvaRex Service\"
        End If
        tpGetCurrentStatus()
    End Sub

    Public Sub tpGetCurrentStatus()
        Dim TPSFN As String
        Dim URes As String
        Dim Cnt As Integer = 0


        TPSFN = tpAppsDir & "\ZalvaRex Service.exe"
        UFN = tpAppsDir & "\ZalvaRexServiceUpdater.exe"
        ' If the service executable is missing, no check runs and the labels and buttons keep
        ' their designer state. Results other than the two matched cases, such as "Updater
        ' Running", "Error Checking" or a raw hex code, also leave them unchanged.
        If File.Exists(TPSFN) Then
            URes = tpJustCheckForUpdates(UFN)
            Select Case URes
                Case "Update Available"
                    lblUpdateHeader.Text = "Found Updates for ZalvaRex Service!"
                    btnOK.Visible = False
                    btnCancel.Visible = True
                    btnUpdate.Visible = True
                Case "Current"
                    lblUpdateHeader.Text = "ZalvaRex Service is up to date"
                    btnOK.Visible = True
                    btnCancel.Visible = False
                    btnUpdate.Visible = False
            End Select
        End If


    End Sub

    Public Function tpJustCheckForUpdates(PN As String) As String
        Dim SI As New ProcessStartInfo
        Dim AppLoc, PFN As String
        Dim APID As Integer
        Dim rProcess As Process
        Dim Res As String
        Dim GetPS() As Process

        AppLoc = Application.StartupPath
        Try
            ' Build the arguments that will be passed to the executable
            SI.FileName = PN
            PFN = Path.GetFileName(PN)
            ' The process name is the file name without ".exe", which is how Process.ProcessName
            ' reports it, e.g. "ZalvaRexServiceUpdater".
            PFN = PFN.Replace(".exe", "")
            SI.Arguments = "/justcheck"

            ' If a process with that name is already running, the first match in the full process
            ' list is activated and no new check starts.
            If Process.GetProcessesByName(PFN).Length > 0 Then
                GetPS = Process.GetProcesses
                For i = 0 To GetPS.GetUpperBound(0)
                    If GetPS(i).ProcessName = PFN Then
                        APID = GetPS(i).Id
                        Exit For
                    End If
                Next
                AppActivate(APID)
                tpJustCheckForUpdates = "Updater Running"
                Exit Function
            Else
                Try
                    rProcess = Process.Start(SI)
                    rProcess.WaitForExit()
                    ' The exit code is turned into hex text so the cases below can match it as a
                    ' string. Exit code 0 gives "0x0", which means updates exist, and any code not
                    ' listed is returned as the text itself.
                    Res = "0x" & Hex(rProcess.ExitCode)
                    rProcess.Dispose()

                    Select Case Res
                        Case "0x0"
                            tpJustCheckForUpdates = "Update Available"
                        Case "0xE0000011", "0x11" ' Linux keeps only the low byte of an exit code.
                            tpJustCheckForUpdates = "Current"
                        Case Else
                            tpJustCheckForUpdates = Res
                    End Select
                Catch ex As Exception
                    tpJustCheckForUpdates = "Error Checking"
                End Try
            End If
        Catch
        End Try


    End Function


    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Dim ServiceStatus As String

        ' Get the actual status of the ZalvaRex Service
        SC = New ServiceProcess.ServiceController("ZalvaRex Service")
        SC.Refresh()
        ' The status is compared by the name of its enum value, e.g.
        ' ServiceControllerStatus.Running becomes "Running".
        ServiceStatus = SC.Status.ToString

        ' If the service is running, stop it then do the updates
        If ServiceStatus = "Running" Then
            ' This custom command goes to the running service. The loop then refreshes the cached
            ' status every half second until it reads Stopped, with no time limit.
            SC.ExecuteCommand(199)
            Do Until SC.Status.ToString = "Stopped"
                Thread.Sleep(500)
                SC.Refresh()
            Loop
        ElseIf ServiceStatus = "Stopped" Then
            Me.Close()
        End If

        tpCheckForUpdates(UFN)
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Public Function tpCheckForUpdates(PN As String)
        Dim SI As New ProcessStartInfo
        Dim AppLoc, PFN As String
        Dim APID As Integer
        Dim rProcess As Process
        Dim GetPS() As Process

        AppLoc = Application.StartupPath
        Try
            ' Build the arguments that will be passed to the executable
            SI.FileName = PN
            PFN = Path.GetFileName(PN)
            PFN = PFN.Replace(".exe", "")
            SI.Arguments = "/checknow"

            If Process.GetProcessesByName(PFN).Length > 0 Then
                GetPS = Process.GetProcesses
                For i = 0 To GetPS.GetUpperBound(0)
                    If GetPS(i).ProcessName = PFN Then
                        APID = GetPS(i).Id
                        Exit For
                    End If
                Next
                AppActivate(APID)
            Else
                Try
                    rProcess = Process.Start(SI)
                    ' The one-second pause gives the updater time to show up in the process list.
                    ' The loop then checks by name every 100 ms until no process with that name
                    ' remains.
                    Thread.Sleep(1000)
                    Do While Process.GetProcessesByName(PFN).Length <> 0
                        Thread.Sleep(100)
                    Loop
                    If rProcess IsNot Nothing Then rProcess.Dispose()
                Catch ex As Exception
                    MsgBox("Error Getting Update.", MsgBoxStyle.Exclamation)
                End Try
            End If
        Catch
        End Try
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


End Class
