Imports System.IO
Imports System.Data.SqlClient
Imports System.ServiceProcess


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets up the service status display and the command, response and connection folders, and
    ''' returns True only when the service is installed and its mode branch completes. The three
    ''' service paths are cleared first, so they stay empty when the service is not installed. Local
    ''' mode goes further only when the data root is on a local drive, and remote mode only when the
    ''' cloud root is.
    ''' </summary>
    Public Function SetuptpBririniaService() As Boolean
        Dim Result As Boolean = False
        lblServiceStatus.Visible = False
        lblServiceStatusHeader.Visible = False
        mnuBririniaService.Visible = False
        tpSysInfo.ServicePath = ""
        tpSysInfo.NetCommandPath = ""
        tpSysInfo.NetResponsePath = ""
        ' With the service installed, the install menu entries are hidden and the folders are
        ' derived from the per-user ServicePath value. For example, "D:\Data\" gives
        ' "D:\Data\Bririnia\Service\Command\" and "D:\Data\Bririnia\Service\Response\".
        If isServiceInstalled("ZalvaRex Service") = True Then
            mnuServiceInstall.Visible = False
            LineServiceInstall.Visible = False
            tpSysInfo.ServicePath = GetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", "ServicePath", "", "String")
            tpSysInfo.NetCommandPath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Command\")
            tpSysInfo.NetResponsePath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Response\")
            If tpSysInfo.Remote = False Then
                ' If the data root is not on a local drive, nothing else happens: Result stays
                ' False, the status labels stay hidden, and the paths read from the registry
                ' remain in place.
                If IsDriveLocal(TPDataPath.Root) = True Then
                    Dim WLocDataPathChange As Boolean = False
                    ' Keeps the per-user service path equal to the data root by rewriting the
                    ' registry value and rebuilding both folder paths. Only the registry value is
                    ' trimmed before the comparison.
                    If tpSysInfo.ServicePath.Trim <> TPDataPath.Root Then
                        CreateRegistryPathKeys("Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", "CurrentUser")
                        tpSetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", "ServicePath", TPDataPath.Root)
                        tpSysInfo.ServicePath = TPDataPath.Root
                        tpSysInfo.NetCommandPath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Command\")
                        tpSysInfo.NetResponsePath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Response\")
                    End If

                    ' WLocDataPathChange gathers three reasons to restart the service: the
                    ' machine-level DataPath differs from the data root, the cloud flag differs
                    ' from the current connection, or the stored cloud path differs from the cloud
                    ' root.
                    Dim WPrevDataPath As String = ""
                    WPrevDataPath = GetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "DataPath", "", "String")
                    If WPrevDataPath.Trim <> TPDataPath.Root.Trim Then
                        WLocDataPathChange = True
                    End If

                    Dim CSPath As String = ""
                    Dim CloudEnabled As Boolean = False
                    CSPath = GetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "CloudPath", "", "String")
                    CloudEnabled = GetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "ManagementCloudEnabled", "False", "Boolean")
                    If tpSysInfo.CloudConnection <> CloudEnabled Then
                        WLocDataPathChange = True
                    End If
                    'CloudPath
                    If CSPath <> tpCloudPath.Root Then
                        WLocDataPathChange = True
                    End If

                    ' On any change, a running service is relaunched. A stopped service is
                    ' launched only when no DataPath was stored before and a data root now exists.
                    ' The folder paths are then rebuilt from the stored per-user value.
                    If WLocDataPathChange = True Then
                        SC = New ServiceProcess.ServiceController("ZalvaRex Service")
                        SC.Refresh()
                        ' Status is compared as enum names. Pending or paused states match neither
                        ' branch, so no launch happens for them.
                        Dim WStatus As String = SC.Status.ToString
                        If WStatus = ServiceControllerStatus.Running.ToString Then
                            LaunchServiceControl(True)
                        ElseIf WStatus = ServiceControllerStatus.Stopped.ToString Then
                            If WPrevDataPath.Trim = "" And TPDataPath.Root <> "" Then
                                LaunchServiceControl(True)
                            End If
                        End If
                        tpSysInfo.ServicePath = GetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", "ServicePath", "", "String")
                        tpSysInfo.NetCommandPath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Command\")
                        tpSysInfo.NetResponsePath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Response\")
                    End If

                    ' The empty Catch swallows any failure while showing these controls, and setup
                    ' still continues. The timer is enabled here, before its interval is set
                    ' below.
                    Try
                        lblServiceStatus.Visible = True
                        lblServiceStatusHeader.Visible = True
                        tmrServiceStatus.Enabled = True
                        mnuBririniaService.Visible = True
                    Catch
                    End Try

                    tmrServiceStatus.Interval = 1000
                    ' Missing command and response folders are created. CreateDirectory also
                    ' creates any missing parent folders.
                    If Directory.Exists(tpSysInfo.NetCommandPath) = False Then
                        Directory.CreateDirectory(tpSysInfo.NetCommandPath)
                    End If
                    If Directory.Exists(tpSysInfo.NetResponsePath) = False Then
                        Directory.CreateDirectory(tpSysInfo.NetResponsePath)
                    End If
                    'Connected clients
                    If Directory.Exists(Path.Combine(tpSysInfo.ServicePath, "Bririnia\Connection\")) = False Then
                        Directory.CreateDirectory(Path.Combine(tpSysInfo.ServicePath, "Bririnia\Connection\"))
                    End If
                    fswConnection.Path = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Connection\").Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
                    fswConnection.EnableRaisingEvents = True
                    ' Result becomes True once the watcher is running, whatever the user answers
                    ' to the prompt below.
                    Result = True

                    SC = New ServiceProcess.ServiceController("ZalvaRex Service")
                    SC.Refresh()
                    ' A new controller is read for the current status. If the service is stopped,
                    ' the user is asked whether to start it. Answering No disables and re-enables
                    ' the timer, which restarts it with a 500 ms interval instead of 1000.
                    Select Case SC.Status.ToString
                        Case "Running"
                        Case "Stopped"
                            Dim Resp As Integer = MsgBox("The ZalvaRex Service is not running." & vbNewLine & vbNewLine & "Do you want to start the service?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                            If Resp = vbYes Then
                                LaunchServiceControl(False)
                            Else
                                tmrServiceStatus.Enabled = False
                                tmrServiceStatus.Interval = 500
                                tmrServiceStatus.Enabled = True
                            End If
                    End Select

                End If
            Else ' Remote Mode

                Dim WPrevDataPath As String = ""
                Dim WPrevSvcPath As String = ""
                Dim WPrevRemote As Boolean = False

                ' Remote mode reads the previous machine-level values and compares them with the
                ' current settings.
                If IsDriveLocal(tpCloudPath.Root) = True Then

                    WPrevDataPath = GetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "DataPath", "", "String")
                    WPrevSvcPath = GetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "ServicePath", "", "String")
                    WPrevRemote = GetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Remote", "False", "Boolean")

                    ' If no service path is known and the fixed default folder cannot be created,
                    ' a path dialog is shown. Cancelling it ends the whole application through
                    ' End.
                    If tpSysInfo.ServicePath = "" AndAlso CreateServiceDirectory("C:\tpService") = False Then
                        Dim frmServPath As New DiaServicePath
                        frmServPath.ShowDialog()
                        If frmServPath.DialogResult = Windows.Forms.DialogResult.Cancel Then
                            End
                        End If
                    End If

                    ' Or evaluates both comparisons. On any difference the service is relaunched,
                    ' but only if it is running. The paths are then rebuilt from the per-user
                    ' value.
                    If WPrevSvcPath.Trim <> tpSysInfo.ServicePath Or WPrevRemote <> tpSysInfo.Remote Then
                        SC = New ServiceProcess.ServiceController("ZalvaRex Service")
                        SC.Refresh()
                        Select Case SC.Status.ToString
                            Case "Running"
                                LaunchServiceControl(True)
                            Case "Stopped"
                        End Select
                        tpSysInfo.ServicePath = GetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", "ServicePath", "", "String")
                        tpSysInfo.NetCommandPath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Command\")
                        tpSysInfo.NetResponsePath = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Response\")
                    End If

                    Try
                        SC = New ServiceProcess.ServiceController("ZalvaRex Service")
                        lblServiceStatus.Visible = True
                        lblServiceStatusHeader.Visible = True
                        tmrServiceStatus.Enabled = True
                        mnuBririniaService.Visible = True
                    Catch
                    End Try

                    ' Unlike local mode, this branch creates only the connection folder. The
                    ' command and response folders are not created here.
                    tmrServiceStatus.Interval = 1000
                    'Connected clients

                    If Directory.Exists(Path.Combine(tpSysInfo.ServicePath, "Bririnia\Connection\")) = False Then
                        Directory.CreateDirectory(Path.Combine(tpSysInfo.ServicePath, "Bririnia\Connection\"))
                    End If
                    fswConnection.Path = Path.Combine(tpSysInfo.ServicePath, "Bririnia\Connection\").Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
                    fswConnection.EnableRaisingEvents = True
                    Result = True

                    ' This is the same start prompt as in local mode: Yes launches the service,
                    ' and No switches the timer to 500 ms.
                    SC = New ServiceProcess.ServiceController("ZalvaRex Service")
                    SC.Refresh()
                    Select Case SC.Status.ToString
                        Case "Running"
                        Case "Stopped"
                            Dim Resp As Integer = MsgBox("The ZalvaRex Service is not running." & vbNewLine & vbNewLine & "Do you want to start the service?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                            If Resp = vbYes Then
                                LaunchServiceControl(False)
                            Else
                                tmrServiceStatus.Enabled = False
                                tmrServiceStatus.Interval = 500
                                tmrServiceStatus.Enabled = True
                            End If
                    End Select
                End If
            End If
        Else
            ' When the service is not installed, the install menu item and its separator are shown
            ' and Result stays False.
            mnuServiceInstall.Visible = True
            LineServiceInstall.Visible = True
        End If

        Return Result
    End Function

    'Creates the necessary files and structure for tpCloud
    Public Function CreateCloudLocationfile() As Boolean
        ' Result is never set to False, so the function returns True on every path that does not
        ' throw. A blank cloud root returns at once without writing anything.
        Dim Result As Boolean = True
        If tpCloudPath.Root.Trim = "" Then
            Return Result
        End If

        'Create the Locations file
        Dim dtLocation As DataTable
        ' The file name is appended with & rather than Path.Combine, so the root needs a trailing
        ' separator. For example, "C:\Cloud\" gives "C:\Cloud\Locations.txt".
        Dim CloudLocationPath As String = tpCloudPath.Root
        If Directory.Exists(CloudLocationPath) = False Then
            Directory.CreateDirectory(CloudLocationPath)
        End If
        Dim adLoc As New alvovexDataTableAdapters.tblLocationTableAdapter
        dtLocation = adLoc.GetData
        ' The file is written only when locations exist, so with no rows any earlier Locations.txt
        ' is left untouched. Each name is followed by a newline, so the file ends with one.
        If dtLocation.Rows.Count > 0 Then
            Dim locList As String = ""
            For i = 0 To dtLocation.Rows.Count - 1
                locList &= dtLocation.Rows(i).Item("NameLocation") & vbNewLine
            Next
            File.WriteAllText(CloudLocationPath & "Locations.txt", locList)
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Returns True when a process with the given name exists. The name lookup is a quick count
    ''' check, and the full scan then returns on the first exact ProcessName match.
    ''' </summary>
    Public Function isCentralRunning() As Boolean

        Dim theProcess As System.Diagnostics.Process
        If System.Diagnostics.Process.GetProcessesByName("ZalvaRex Central").Length > 0 Then

            For Each theProcess In System.Diagnostics.Process.GetProcesses
                If theProcess.ProcessName = "ZalvaRex Central" Then
                    Return True
                End If
            Next
        End If
        Return False

    End Function

    ''' <summary>
    ''' Makes sure the database location is known and the file exists, points the saved connection
    ''' string at it, then decides whether a login dialog is needed. Cancelling the location dialog
    ''' returns False. Only the empty-path case also deletes the remote registry entry.
    ''' </summary>
    Public Function TPGetLogin() As Boolean

        Dim WAdminPassword As String
        Dim WAdpAccessUsers = New alvovexDataTableAdapters.tblAccessUsersTableAdapter
        WAdpAccessUsers.Connection.ConnectionString = My.Settings("TPDataConnectionString")
        If TPDataPath.Database = "" Then
            Dim DBLoc As New DataLocationOptions
            DBLoc.ShowDialog()
            If DBLoc.DialogResult = Windows.Forms.DialogResult.Cancel Then
                DeleteRemoteRegistryEntry()
                Return False
            End If
        ElseIf Not File.Exists(TPDataPath.Database) Then
            MsgBox("The ZalvaRex database does not exist or is inaccessible at the following location: " & vbNewLine & vbNewLine & TPDataPath.Database & vbNewLine & vbNewLine & "Check to be sure that you have access to the drive, folder and file and the database exists.", MsgBoxStyle.Exclamation)
            Dim DBLoc As New DataLocationOptions
            DBLoc.ShowDialog()
            If DBLoc.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
        End If
        ' The connection string is rewritten to the current database path and saved. It is then
        ' reapplied to the adapter, which had been given the old string above.
        My.Settings("TPDataConnectionString") = TPChangeDatabaseDataSource(My.Settings("TPDataConnectionString"), TPDataPath.Database)
        My.Settings.Save()
        WAdpAccessUsers.Connection.ConnectionString = My.Settings("TPDataConnectionString")
        Try
            ' Any failure reading the admin password is treated as database damage: a message is
            ' shown and the application ends through End.
            WAdminPassword = WAdpAccessUsers.GetAdminPassword

        Catch ex As Exception
            MsgBox("The ZalvaRex database maybe corrupted!" & vbNewLine & vbNewLine & "To correct this error use the database repair utility in the ZalvaRex Utilities group in your start menu.", vbExclamation)
            End
        End Try
        ' With no admin password set, whether Nothing or blank, the session logs in as user index
        ' 1, the Administrator, with both admin rights and the current pay period flag, and no
        ' dialog is shown.
        If WAdminPassword Is Nothing Then
            TPDataPath.currentPayPeriod = True
            tpLogin.IdxUser = 1
            tpLogin.AccessSystemAdmin = True
            tpLogin.AccessAdmin = True
            tpLogin.UserName = "Administrator"
            Return True
        End If

        If WAdminPassword.Trim = "" Then
            TPDataPath.currentPayPeriod = True
            tpLogin.IdxUser = 1
            tpLogin.AccessSystemAdmin = True
            tpLogin.AccessAdmin = True
            tpLogin.UserName = "Administrator"
            Return True
        End If

        ' The login form is shown only when the named process is not running. Otherwise the method
        ' returns True without setting tpLogin here. Cancelling the form returns False.
        If IsProcessRunning("ZalvaRex Race") = False Then
            Dim Frmlog As New FrmLogin
            Frmlog.ShowDialog()
            If Frmlog.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function


    Public Function TPGetLoginRemote() As Boolean

        ' The location's password is stored on tpSysInfo. Only a non-empty password requires the
        ' remote login dialog. Cancelling gives False, and every other outcome gives True.
        tpSysInfo.LocationPassword = tpGetLocationPassword(tpSysInfo.Location)
        If Not tpSysInfo.LocationPassword = "" Then
            Dim Frmlog As New FrmLoginRemote
            Frmlog.ShowDialog()
            If Frmlog.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
        End If

        Return True
    End Function

    'Old Network Data move...
    Public Sub MoveOldNetworkData()
        ' Copies station rows from a legacy Network.mdb in the data root into the Extreme table,
        ' then makes sure the Extreme\Archive folder exists. Each phase has its own empty Catch,
        ' so an import failure is silent and does not stop the folder creation.
        Dim dtOldNet As DataTable
        Dim dtExtreme As DataTable
        Dim WOldNetPath As String = Path.Combine(TPDataPath.Root, "Network.mdb")
        Dim adpOldNet As dsOldNetworkTableAdapters._2830TableAdapter
        Dim drOldNet, drExt As DataRow
        Dim ii As Integer
        Dim WSerialNumber As String
        Try
            If File.Exists(WOldNetPath) Then
                ' The OldNetwork connection setting is pointed at the legacy file before the
                ' adapter is created. The setting is not saved here.
                My.Settings("OldNetwork") = TPChangeDatabaseDataSource(My.Settings("OldNetwork"), WOldNetPath)
                adpOldNet = New dsOldNetworkTableAdapters._2830TableAdapter
                dtOldNet = adpOldNet.GetData
                dtExtreme = taExtreme.GetData

                If dtOldNet.Rows.Count > 0 Then
                    For ii = 0 To dtOldNet.Rows.Count - 1
                        drOldNet = dtOldNet.Rows(ii)
                        ' A new row is made on every pass, but only rows for serial numbers absent
                        ' from the database are added.
                        drExt = dtExtreme.NewRow
                        WSerialNumber = drOldNet.Item("SerialNumber")
                        ' ExtremeCount checks the database, and new rows are not saved until the
                        ' Update below. So two legacy rows with the same serial number are both
                        ' added.
                        If taExtreme.ExtremeCount(WSerialNumber) = 0 Then
                            With drOldNet
                                drExt.Item("LogicalName") = .Item("LogicalName")
                                drExt.Item("SerialNumber") = .Item("SerialNumber")
                                drExt.Item("CompanyName") = .Item("CompanyName")
                                drExt.Item("MfgDateTime") = .Item("MfgDateTime")
                                drExt.Item("FirmwareVersion") = .Item("FirmwareVersion")
                                drExt.Item("ResetDateTime") = .Item("ResetDateTime")
                                drExt.Item("LastImportDateTime") = .Item("LastImportDateTime")
                                drExt.Item("HeadValue") = .Item("HeadValue")
                                drExt.Item("TailValue") = .Item("TailValue")
                                drExt.Item("StnNotes") = .Item("StnNotes")
                            End With
                            dtExtreme.Rows.Add(drExt)
                        End If

                    Next
                    ' All added rows are written in one Update. If anything in the loop throws,
                    ' the Catch skips this call and nothing is written.
                    taExtreme.Update(dtExtreme)
                End If

            End If
        Catch
        End Try
        Try
            Dim WArchPath As String
            ' The root is concatenated directly, so it needs a trailing separator. For example,
            ' "C:\Data\" gives "C:\Data\Extreme" and then "C:\Data\Extreme\Archive".
            WArchPath = TPDataPath.Root + "Extreme"
            If Not Directory.Exists(WArchPath) Then
                Directory.CreateDirectory(WArchPath)
            End If
            WArchPath = WArchPath + "\Archive"
            If Not Directory.Exists(WArchPath) Then
                Directory.CreateDirectory(WArchPath)
            End If
        Catch
        End Try

    End Sub


End Class
