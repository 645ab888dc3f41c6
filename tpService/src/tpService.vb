' Runs as a service that manages time clocks over UDP and takes its work from command files.
' OnStart reads settings from the registry and repoints the database connection strings. It then
' fills the shared Bririnia station array, from the database or from cloud folders, and derives
' the clock-sync interval from it. After that it opens two UDP clients and starts the server
' thread, the timers and the command-file watcher. Each numbered command file is run line by line,
' then deleted, and replies go through tpWriteResponse. On a local install with cloud management
' and auto-collect, four more watchers start transaction collection from per-kind cloud folders,
' and custom commands 128 and 129 switch this on or off and save the choice.
Imports System.Data
Imports System.Timers
Imports System.IO
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class tpService
    Inherits System.ServiceProcess.ServiceBase

    ''' <summary>
    ''' Holds the last custom command number as text, starting as "None", and is used only in the
    ''' "was received" log line.
    ''' </summary>
    Dim Cmd As String = "None"

    'UserService overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' The main entry point for the process
    <MTAThread()> _
    <System.Diagnostics.DebuggerNonUserCode()> _
    Shared Sub Main()
        ' The process hosts this one service; ServiceBase.Run blocks until the service stops.
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ServicesToRun = New System.ServiceProcess.ServiceBase() {New tpService}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    ''' <summary>
    ''' InitializeComponent gives every watcher the placeholder path "\"; the real paths are set in
    ''' OnStart and tpLocalCloudSetup before events are enabled.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fswCommand = New System.IO.FileSystemWatcher()
        Me.fswCloudBririnia = New System.IO.FileSystemWatcher()
        Me.fswCloudExtreme = New System.IO.FileSystemWatcher()
        Me.fswCloudPC = New System.IO.FileSystemWatcher()
        Me.fswCloudTap = New System.IO.FileSystemWatcher()
        CType(Me.fswCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswCloudBririnia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswCloudExtreme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswCloudPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswCloudTap, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'fswCommand
        '
        Me.fswCommand.Path = "\"
        '
        'fswCloudBririnia
        '
        Me.fswCloudBririnia.IncludeSubdirectories = True
        Me.fswCloudBririnia.NotifyFilter = CType((System.IO.NotifyFilters.LastWrite Or System.IO.NotifyFilters.CreationTime), System.IO.NotifyFilters)
        Me.fswCloudBririnia.Path = "\"
        '
        'fswCloudExtreme
        '
        Me.fswCloudExtreme.IncludeSubdirectories = True
        Me.fswCloudExtreme.NotifyFilter = CType((System.IO.NotifyFilters.LastWrite Or System.IO.NotifyFilters.CreationTime), System.IO.NotifyFilters)
        Me.fswCloudExtreme.Path = "\"
        '
        'fswCloudPC
        '
        Me.fswCloudPC.IncludeSubdirectories = True
        Me.fswCloudPC.NotifyFilter = CType((System.IO.NotifyFilters.LastWrite Or System.IO.NotifyFilters.CreationTime), System.IO.NotifyFilters)
        Me.fswCloudPC.Path = "\"
        '
        'fswCloudTap
        '
        Me.fswCloudTap.IncludeSubdirectories = True
        Me.fswCloudTap.NotifyFilter = CType((System.IO.NotifyFilters.LastWrite Or System.IO.NotifyFilters.CreationTime), System.IO.NotifyFilters)
        Me.fswCloudTap.Path = "\"
        '
        'tpService
        '
        Me.ServiceName = "tpBririniaService"
        CType(Me.fswCommand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswCloudBririnia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswCloudExtreme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswCloudPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswCloudTap, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' The four cloud watchers include subdirectories and react to LastWrite and CreationTime
    ''' changes, while fswCommand keeps the default notify filter. WithEvents is what lets the
    ''' Handles clauses below bind to them.
    ''' </summary>
    Friend WithEvents fswCommand As System.IO.FileSystemWatcher
    Friend WithEvents fswCloudBririnia As System.IO.FileSystemWatcher
    Friend WithEvents fswCloudExtreme As System.IO.FileSystemWatcher
    Friend WithEvents fswCloudPC As System.IO.FileSystemWatcher
    Friend WithEvents fswCloudTap As System.IO.FileSystemWatcher
    ''' <summary>
    ''' Elapsed fires 9000 ms after the timer is started, and the handler only sets TimeOut_F.
    ''' </summary>
    Friend WithEvents tmrAckTimeOut As New System.Timers.Timer(9000)

    ''' <summary>
    ''' Reads the paths and flags that tpServiceControl copies to HKLM, points the databases at the data folder,
    ''' loads the stations, opens the UDP clients and starts the server thread, the timers, the
    ''' command-file watcher and, on a local install, cloud collection.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        ' The registry path where every setting read below is stored; OnCustomCommand writes
        ' "Service Auto Collect" back under the same key.
        Const Key As String = "Software\ZalvaRex Corporation\Time and Attendance IV\"
        ' The watchers take no backslashes (Mono), so the paths get this machine's separator.
        Dim ServicePath As String = CStr(GetRegEntry("LocalMachine", Key, "ServicePath", "", "String")).Replace("\"c, Path.DirectorySeparatorChar)

        ' The file names are appended with & and not combined, so DataPath must end with a
        ' separator: "C:\TA\" gives "C:\TA\tpData.mdb", but "C:\TA" would give "C:\TAtpData.mdb".
        dbRoot = CStr(GetRegEntry("LocalMachine", Key, "DataPath", "", "String")).Replace("\"c, Path.DirectorySeparatorChar)
        ' The Boolean entries default to False when absent, so a missing Remote value means a
        ' local install.
        tpRemote_F = GetRegEntry("LocalMachine", Key, "Remote", "False", "Boolean")
        tpCloudPath = CStr(GetRegEntry("LocalMachine", Key, "CloudPath", "", "String")).Replace("\"c, Path.DirectorySeparatorChar)
        tpManagementCloudEnabled = GetRegEntry("LocalMachine", Key, "ManagementCloudEnabled", "False", "Boolean")
        tpAutoCollectFromCloud = GetRegEntry("LocalMachine", Key, "Service Auto Collect", "False", "Boolean")
        tpLocation = GetRegEntry("LocalMachine", Key, "Location", "", "String")

        dbPath = dbRoot
        TPDataPath.Root = dbRoot
        TPDataPath.Database = dbRoot & "tpData.mdb"
        ' The connection strings change at run time, so both databases follow DataPath and not the
        ' path the settings file holds.
        My.Settings("tpDataConnectionString") = TPChangeDatabaseDataSource(My.Settings.tpDataConnectionString, TPDataPath.Database)
        My.Settings("tpNetworkConnectionString") = TPChangeDatabaseDataSource(My.Settings.tpNetworkConnectionString, dbRoot & "tpNetwork.mdb")
        ' One subfolder per clock kind under CloudPath; a remote install uses VPath to find its
        ' stations, and a local one watches all four paths.
        VPath = Path.Combine(tpCloudPath, "ZalvaRex_Bririnia")
        XPath = Path.Combine(tpCloudPath, "ZalvaRex_Extreme")
        PCPath = Path.Combine(tpCloudPath, "ZalvaRex_PC")
        TapPath = Path.Combine(tpCloudPath, "ZalvaRex_Tap")

        ' The Command and Response folders must exist before fswCommand.Path is set at the end,
        ' because a watcher cannot be enabled on a missing folder.
        tpCreateCommandResponseDirectory(ServicePath)
        CommPath = Path.Combine(ServicePath, "Bririnia", "Service", "Command")
        ResponsePath = Path.Combine(ServicePath, "Bririnia", "Service", "Response")
        ConnectionPath = Path.Combine(ServicePath, "Bririnia", "Connection")
        Directory.CreateDirectory(ConnectionPath)
        LogPath = Path.Combine(ServicePath, "tpServiceLog.txt")
        WritetpActivityFile("OnStart: Service Started", True)

        ' A remote install builds the station list from cloud folders, and a local one builds it
        ' from the database table.
        If tpRemote_F Then
            GetBririniaClocksFromCloud()
        Else
            GetBririniaStations()
        End If
        ' This must follow station loading, since it derives TxTime_Interval from Bririnia, and
        ' must precede tmrClockSync.Change below, which uses that interval.
        SetDateTimeSync()

        ' Port 0 lets the system choose a free port, and IPAddress.Any binds all interfaces, so
        ' the two clients get different local ports.
        BririniaUDP.EP = New Net.IPEndPoint(Net.IPAddress.Any, 0)
        BririniaUDP.UDPClient = New Net.Sockets.UdpClient(BririniaUDP.EP)
        GlobalUDP.EP = New Net.IPEndPoint(Net.IPAddress.Any, 0)
        GlobalUDP.UDPClient = New Net.Sockets.UdpClient(GlobalUDP.EP)
        thdUDPServer.IsBackground = True
        thdUDPServer.Start()

        ' Each of these three timers fires first after one minute and then every minute.
        tmrCheckForData.Change(60000, 60000)
        tmrConnection.Change(60000, 60000)
        tmrConnDisplay.Change(60000, 60000)
        ' With no stations, TxTime_Interval is -1, which equals Timeout.Infinite, so the
        ' clock-sync timer stays stopped.
        tmrClockSync.Change(TxTime_Interval, TxTime_Interval)

        fswCommand.Path = CommPath
        fswCommand.EnableRaisingEvents = True
        ' Starts cloud collection only when all of its flags allow it; see tpLocalCloudSetup.
        tpLocalCloudSetup()
    End Sub

    Protected Overrides Sub OnCustomCommand(ByVal command As System.Int32)

        ' Windows delivers only numbers 128 to 255 to this method; other numbers fall through the
        ' Select and are still logged.
        MyBase.OnCustomCommand(command)
        Cmd = command.ToString
        Select Case command

            Case 128 'Bririnia auto Collect Enabled

                ' The flag is saved to the registry so that the next OnStart keeps the choice.
                tpAutoCollectFromCloud = True
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Service Auto Collect", tpAutoCollectFromCloud)
                tpLocalCloudSetup()

            Case 129 'Disable Bririnia autocollect

                tpAutoCollectFromCloud = False
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Service Auto Collect", tpAutoCollectFromCloud)
                ' The watchers are switched off here, because the following tpLocalCloudSetup does
                ' nothing once auto-collect is False.
                fswCloudBririnia.EnableRaisingEvents = False
                fswCloudExtreme.EnableRaisingEvents = False
                fswCloudPC.EnableRaisingEvents = False
                fswCloudTap.EnableRaisingEvents = False
                tpLocalCloudSetup()

            ' Commands 130 and 131 do nothing beyond the log line below.
            Case 130

            Case 131

            Case 199

                ' Stop runs OnStop, and the log line below is still written afterwards.
                Me.Stop()

        End Select

        WritetpActivityFile("Command: " + Cmd + " was received.", False)

    End Sub

    Protected Overrides Sub OnStop()

        WritetpActivityFile("OnStop:  Service Stopped", False)
        ' Only the clock-sync timer is stopped here; the other three timers are left running.
        tmrClockSync.Change(Timeout.Infinite, Timeout.Infinite)

        Try

            If thdUDPServer.isAlive = True Then
                ' KeepRunning False ends the server thread's loop, and closing both clients before
                ' Abort releases its blocking receive. The empty Catch also covers a thread that
                ' was never started.
                KeepRunning = False
                BririniaUDP.UDPClient.Close()
                GlobalUDP.UDPClient.Close()
                thdUDPServer.abort()

            End If
        Catch
        End Try
        Threading.Thread.Sleep(1000)

    End Sub

    Sub tpLocalCloudSetup()

        ' Collection runs only when all three hold: a local install, management cloud enabled and
        ' auto-collect on.
        If tpRemote_F = False Then
            If tpManagementCloudEnabled Then
                If tpAutoCollectFromCloud Then
                    ' Each watcher gets its real path before events are enabled, and each Get call
                    ' runs once right away instead of waiting for a change event.
                    fswCloudBririnia.Path = VPath
                    fswCloudBririnia.EnableRaisingEvents = True
                    GetBririniaTransFromCloud()
                    fswCloudExtreme.Path = XPath
                    fswCloudExtreme.EnableRaisingEvents = True
                    GetExtremeTransFromCloud()
                    fswCloudPC.Path = PCPath
                    fswCloudPC.EnableRaisingEvents = True
                    GetPCTransFromCloud()
                    fswCloudTap.Path = TapPath
                    fswCloudTap.EnableRaisingEvents = True
                    GetTapTransFromCloud()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reloads the station list the same way OnStart does but does not call SetDateTimeSync, so
    ''' TxTime_Interval keeps its previous value.
    ''' </summary>
    Sub tpRefresh()

        WritetpActivityFile("tpRefresh: IN ", False)

        Try
            If tpRemote_F Then
                GetBririniaClocksFromCloud()
            Else
                GetBririniaStations()
            End If
            ' "000000" is the ID for the reply; a load error caught here becomes an ERROR reply
            ' carrying the exception message.
            tpWriteResponse("000000", "REFRESH" + vbTab + "SUCCESS")
        Catch ex As Exception
            tpWriteResponse("000000", "REFRESH" + vbTab + "ERROR: " + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds Root\Bririnia\Service\Command and Root\Bririnia\Service\Response, creating only the levels
    ''' that are missing.
    ''' </summary>
    Sub tpCreateCommandResponseDirectory(ByVal Root As String)

        ' Each level is checked and created in turn, so running this again on an existing tree
        ' changes nothing.
        Dim RRoot As String = ""
        Dim SubPath As String = ""

        RRoot = IO.Path.Combine(Root, "Bririnia")
        If IO.Directory.Exists(RRoot) = False Then
            IO.Directory.CreateDirectory(RRoot)
        End If

        RRoot = IO.Path.Combine(RRoot, "Service")
        If IO.Directory.Exists(RRoot) = False Then
            IO.Directory.CreateDirectory(RRoot)
        End If

        SubPath = IO.Path.Combine(RRoot, "Command")
        If IO.Directory.Exists(SubPath) = False Then
            IO.Directory.CreateDirectory(SubPath)
        End If

        SubPath = IO.Path.Combine(RRoot, "Response")
        If IO.Directory.Exists(SubPath) = False Then
            IO.Directory.CreateDirectory(SubPath)
        End If

    End Sub

    ''' <summary>
    ''' Fills Bririnia from the ta4520 table and leaves it Nothing when the table has no rows or the
    ''' read fails.
    ''' </summary>
    Sub GetBririniaStations()

        Dim Dt As DataTable
        Dim Row As DataRow
        Dim Idx As Integer

        Try
            Bririnia = Nothing
            Dt = ta4520.GetData

            If Dt.Rows.Count > 0 Then

                ' ReDim n gives n + 1 elements, so 3 rows give indexes 0 to 3 and the last slot
                ' stays empty.
                ReDim Bririnia(Dt.Rows.Count)
                For Idx = 0 To Dt.Rows.Count - 1

                    Row = Dt.Rows(Idx)
                    ' A bad column value ends only this row's assignments; the fields set before
                    ' it are kept and the loop goes on.
                    Try
                        Bririnia(Idx).Visible = True
                        Bririnia(Idx).Idx = Row("PKey")
                        ' The model is the first four characters and the serial is everything from
                        ' index 5 on, so "ABCD-12345" gives ModelNumber "ABCD" and SerialNumber
                        ' "12345"; a value shorter than five characters fails this row.
                        Bririnia(Idx).SerialNumber = Row("SerialNumber").ToString.Substring(5)
                        Bririnia(Idx).ModelNumber = Row("SerialNumber").ToString.Substring(0, 4)
                        Bririnia(Idx).LogicalName = Row("LogicalName")
                        Bririnia(Idx).FirmwareVersion = Row("FirmwareVersion")
                        Bririnia(Idx).CompanyName = Row("CompanyName")
                        Bririnia(Idx).MfgDateTime = Row("MfgDateTime")
                        Bririnia(Idx).Password = Row("Password")
                        Bririnia(Idx).DateTimeSync_Enabled = Row("Sync_Enabled")
                        Bririnia(Idx).DateTimeSync_Interval = 0
                        ' The interval is read only for sync-enabled stations and is 0 for the
                        ' others.
                        If Bririnia(Idx).DateTimeSync_Enabled Then
                            Bririnia(Idx).DateTimeSync_Interval = Row("Sync_Interval")
                        End If
                        Bririnia(Idx).IPAddress = Row("IPAddress")
                        Bririnia(Idx).SubNetMask = Row("SubnetMask")
                        Bririnia(Idx).MACAddress = Row("MACaddress")

                        Bririnia(Idx).DHCP_F = Row("DHCP_Enabled")
                        Bririnia(Idx).Ethernet_Enabled = Row("Ethernet_Enabled")

                        Bririnia(Idx).ConnCount = 0
                    Catch

                    End Try

                    ' This check is outside the per-row Try, so a bad Cloud value ends the whole
                    ' load through the outer Catch. A station marked Cloud gets Ethernet turned
                    ' off.
                    If Row("Cloud") Then
                        Bririnia(Idx).Ethernet_Enabled = False
                    End If

                    Row = Nothing
                Next
            End If

        Catch ex As Exception
            WritetpActivityFile("GetBririniaStations: " + ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Builds Bririnia from folders under VPath whose names start with V, and any error is
    ''' swallowed without a log entry.
    ''' </summary>
    Sub GetBririniaClocksFromCloud()

        Dim Sidx As Integer = 0

        Try
            Bririnia = Nothing
            WritetpActivityFile("GetBririniaClocksFromCloud: VPath:" + VPath, False)
            If IO.Directory.Exists(VPath) Then
                Dim dirs() As String = System.IO.Directory.GetDirectories(VPath, "V*")
                ' As in GetBririniaStations, there is one more slot than folders. If VPath does not
                ' exist, Bririnia stays Nothing.
                ReDim Bririnia(dirs.GetUpperBound(0) + 1)
                For Sidx = 0 To dirs.GetUpperBound(0)


                    Dim Dir As String = IO.Path.GetFileName(dirs(Sidx))
                    ' The leading V is dropped, so folder "V12345" passes "12345" with its index
                    ' Sidx.
                    Dir = Dir.Substring(1)
                    GetBririniaCloudProperties(Dir, Sidx)
                Next
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sets the shared clock-sync state. With Bririnia Nothing the result is Enabled False and
    ''' Interval -1. With any array, even a single empty slot, the result is Enabled True and
    ''' Interval 15000 ms.
    ''' </summary>
    Sub SetDateTimeSync()

        TxTime_Enabled = False
        TxTime_Interval = -1
        If Not IsNothing(Bririnia) Then
            For Idx As Integer = 0 To Bririnia.Length - 1
                TxTime_Enabled = True
                TxTime_Interval = Bririnia(Idx).DateTimeSync_Interval * 60 * 60 * 1000
                TxTime_Interval = 15000
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread; TimeOut_F is only set here, never cleared.
    ''' </summary>
    Private Sub tmrAckTimeOut_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrAckTimeOut.Elapsed
        TimeOut_F = True
    End Sub

    ' One file write can raise several Changed events on pool threads; they are handled one at a
    ' time, so a later one finds the file already run and deleted.
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)>
    Private Sub fswCommand_Changed(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles fswCommand.Changed

        Dim Files() As String
        Dim File As String
        Dim Parts() As String
        Dim ParamParts() As String
        Dim Idx As Integer
        Dim Action As String = ""
        Dim FileID As String = ""
        Dim Row As Integer

        WritetpActivityFile("File Command Watcher: Entered", False)

        ' The STOPCommand.txt file is deleted and ends the whole process at once through End,
        ' without running OnStop and before any other command file is read or deleted.
        If IO.File.Exists(IO.Path.Combine(CommPath, "STOPCommand.txt")) Then
            IO.File.Delete(IO.Path.Combine(CommPath, "STOPCommand.txt"))
            End
        End If

        ' Every file in the folder is handled, not only the one named in e, and each is deleted at
        ' the end of its turn, matched or not.
        Files = IO.Directory.GetFiles(CommPath)
        For Idx = 0 To Files.GetUpperBound(0)

            Action = ""
            FileID = ""
            File = ""

            File = IO.Path.GetFileName(Files(Idx))
            If File.Contains("Command") Then
                ' "Command42.txt" gives FileID "42". A non-numeric remainder, such as "STOP",
                ' skips the file, which is still deleted.
                FileID = File.Replace("Command", "")
                FileID = FileID.Replace(".txt", "")
                If IsNumeric(FileID) Then

                    Parts = System.IO.File.ReadAllLines(Files(Idx))
                    For Row = 0 To Parts.GetUpperBound(0)
                        ' Lines without a tab are ignored. The first field is uppercased, so
                        ' actions match without regard to case, and the later fields are passed as
                        ' arguments.
                        If Parts(Row).Contains(vbTab) Then
                            ParamParts = Parts(Row).Split(vbTab)
                            Action = ParamParts(0)
                            Action = UCase(Action)

                            Select Case Action

                                Case "SET DATE/TIME"
                                    tpSetDateTime(FileID, ParamParts(1))

                                Case "SET NAME"
                                    tpSetName(FileID, ParamParts(1))

                                Case "SET PASSWORD"
                                    tpSetPassword(FileID, ParamParts(1))

                                Case "SET ALL"
                                    ' SET ALL reads four fields after the action.
                                    tpSetAll(FileID, ParamParts(1), ParamParts(2), ParamParts(3), ParamParts(4))

                                Case "GET NUMBER OF USERS"
                                    tpGetNumberofUsers(FileID)

                                Case "GET USERS"

                                    ' The clock-sync timer is paused for the whole user transfer
                                    ' so that no sync tick fires during it, then restarted with
                                    ' TxTime_Interval.
                                    tmrClockSync.Change(Timeout.Infinite, Timeout.Infinite)
                                    tpGetUsers(FileID)
                                    tmrClockSync.Change(TxTime_Interval, TxTime_Interval)


                                Case "SET USERS"

                                    tmrClockSync.Change(Timeout.Infinite, Timeout.Infinite)
                                    ' Setting users uses the cloud variant on a remote install and
                                    ' the local one otherwise.
                                    If tpRemote_F Then
                                        tpSetUsersFromCloud(FileID)
                                    Else
                                        tpSetUsers(FileID)
                                    End If
                                    tmrClockSync.Change(TxTime_Interval, TxTime_Interval)

                                Case "WHO IS OUT THERE"
                                    ' AddNew_F differs between the two discovery actions: True
                                    ' here and False for CONNECTION CHECK, which also clears old
                                    ' connection files first.
                                    AddNew_F = True
                                    tpWhoIsOutThere(ParamParts(1))

                                Case "REFRESH"
                                    tpRefresh()
                                    ' After a refresh, an enabled clock sync is restarted to fire
                                    ' after 1 s and then every 4 s, instead of the usual interval.
                                    If TxTime_Enabled Then
                                        tmrClockSync.Change(1000, 4000)
                                    End If

                                Case "CONNECTION CHECK"
                                    tpDeleteConnectionFiles()
                                    AddNew_F = False
                                    tpWhoIsOutThere(ParamParts(1))

                                Case "GET NUMBER OF TRANS"
                                    tpGetNumberOfTransactions(FileID)

                                Case "WRITE ENTRY"
                                    WritetpActivityFile("From Command File: " + ParamParts(1), True)

                            End Select
                        End If
                    Next
                End If
            End If
            ' The file is deleted after all of its lines have run.
            IO.File.Delete((Files(Idx)))
        Next
    End Sub

    ''' <summary>
    ''' Each cloud watcher starts only its own kind of collection, and every change event under its
    ''' folder tree triggers a full call.
    ''' </summary>
    Private Sub fswCloud_Changed(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles fswCloudBririnia.Changed

        WritetpActivityFile("fswCloudBririnia: Called", False)
        GetBririniaTransFromCloud()

    End Sub

    Private Sub fswCloudExtreme_Changed(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles fswCloudExtreme.Changed

        ' Unlike the other three handlers, this one passes True as the second log argument.
        WritetpActivityFile("fswCloudExtreme: Called", True)
        GetExtremeTransFromCloud()

    End Sub

    Private Sub fswCloudPC_Changed(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles fswCloudPC.Changed

        WritetpActivityFile("fswCloudPC: Called", False)
        GetPCTransFromCloud()

    End Sub

    Private Sub fswCloudTap_Changed(ByVal sender As Object, ByVal e As FileSystemEventArgs) Handles fswCloudTap.Changed

        WritetpActivityFile("fswCloudTap: Called", False)
        GetTapTransFromCloud()

    End Sub


End Class
