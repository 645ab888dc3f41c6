' Runs the main window's startup and suppresses the shell's AutoPlay prompt. The Load handler
' stops if another copy is running and builds the 40-slot station control arrays. It then takes
' one of two paths: remote mode picks a cloud location and loads clocks from the cloud, while
' local mode points the data connections at the local data path, syncs network data with the cloud
' folders when the cloud option is on, and loads clocks from the database. Both paths then set up
' the watchers, the service menu and the view, draw the clocks and start the USB scan timer. The
' helper methods build cloud folders and search installed services.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.ServiceProcess
Imports System.Security.Principal
Imports System.Threading

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Hide Autoplay USB Dialogue "

    ''' <summary>
    ''' Setting a nonzero Result for the registered QueryCancelAutoPlay message tells the shell to
    ''' cancel AutoPlay. Every other message must still reach the base handler, or the form stops
    ''' painting and responding.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = g_QueryCanceLAutoPlay Then

            'tell windows to stop AutoPlay 
            m.Result = CType(1, IntPtr)

        Else
            MyBase.WndProc(m)
        End If
    End Sub

#End Region

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' End stops the whole process at once, so nothing after this runs and the station arrays
        ' are never built.
        If IsProcessRunning("LanriLin") = True Then
            MsgBox("ZalvaRex LanriLin is already running." & vbCrLf & vbCrLf _
                                     & "Only one instance of ZalvaRex LanriLin can be running at a time.", MsgBoxStyle.Information)
            End
        End If
        ' Slot i of PicStnlst, lblStnLst and lblConnLst belongs to the same station, so the three
        ' arrays must keep the same order and the same length of 40.
        PicStnlst = New PictureBox() {picStn0, picStn1, picStn2, picStn3, picStn4, picStn5, picStn6, _
                                picStn7, picStn8, picStn9, picStn10, picStn11, picStn12, _
                                picStn13, picStn14, picStn15, picStn16, picStn17, picStn18, _
                                picStn19, picStn20, picStn21, picStn22, picStn23, picStn24, _
                                picStn25, picStn26, picStn27, picStn28, picStn29, picStn30, _
                                picStn31, picStn32, picStn33, picStn34, picStn35, picStn36, _
                                picStn37, picStn38, picStn39}
        lblStnLst = New Label() {lblStn0, lblStn1, lblStn2, lblStn3, lblStn4, lblStn5, lblStn6, _
                               lblStn7, lblStn8, lblStn9, lblStn10, lblStn11, lblStn12, _
                               lblStn13, lblStn14, lblStn15, lblStn16, lblStn17, lblStn18, _
                               lblStn19, lblStn20, lblStn21, lblStn22, lblStn23, lblStn24, _
                               lblStn25, lblStn26, lblStn27, lblStn28, lblStn29, lblStn30, _
                               lblStn31, lblStn32, lblStn33, lblStn34, lblStn35, lblStn36, _
                               lblStn37, lblStn38, lblStn39}
        lblConnLst = New Label() {lblConn0, lblConn1, lblConn2, lblConn3, lblConn4, lblConn5, lblConn6, _
                                  lblConn7, lblConn8, lblConn9, lblConn10, lblConn11, lblConn12, _
                                  lblConn13, lblConn14, lblConn15, lblConn16, lblConn17, lblConn18, _
                                  lblConn19, lblConn20, lblConn21, lblConn22, lblConn23, lblConn24, _
                                  lblConn25, lblConn26, lblConn27, lblConn28, lblConn29, lblConn30, _
                                  lblConn31, lblConn32, lblConn33, lblConn34, lblConn35, lblConn36, _
                                  lblConn37, lblConn38, lblConn39}
        CheckForExistingInstance()

        tpNewClock_F = False
        ' Paths and registry entries are loaded before the remote check. tpSysInfo.Remote is reset
        ' to False first, so it stays False unless GetRemoteStatus sets it.
        TPGetAppPath()
        TPGetRegistryEntries()
        tpSysInfo.Remote = False
        GetRemoteStatus()
        If tpSysInfo.Remote = True Then
            CloudWizard()
            ' A failed remote login or a cancelled location dialog ends the program here.
            If tpSetLocation() = False Then
                End
            End If

            ' In remote mode, menu items for sending profiles and fetching extreme or Bririnia
            ' transactions are hidden.
            cmnuSendProfileLine.Visible = False
            cmnuSendProfileToCloud.Visible = False
            LineGetExtremeTrans.Visible = False
            cmnuGetExtremeTrans.Visible = False
            cmnuGetBririniaTrans.Visible = False

            GetClocksFromCloud()
        Else
            Dim ds_Profile As New alvovexDataTableAdapters.tblProfileTableAdapter
            Dim ds_System As New alvovexDataTableAdapters.tblSystemTableAdapter
            Dim ds_Transaction As New alvovexDataTableAdapters.tblTransactionsTableAdapter

            Me.Text = "LanriLin - Local"
            tpSysInfo.Location = ""

            '*************tpNetwork
            If isCentralRunning() = False Then
                ' The local login is asked for only when isCentralRunning returns False.
                If TPGetLogin() = False Then
                    End
                End If
            End If


            tpLogin.IdxUser = 1
            Dim networkName As String = System.IO.Path.Combine(TPDataPath.Root, "tpNetwork.mdb")
            ' Both connection strings are repointed at files under TPDataPath and saved. The
            ' adapters created above then take the saved strings, so their queries run against the
            ' current data path.
            My.Settings("tpNetworkConnectionString") = TPChangeDatabaseDataSource(My.Settings("tpNetworkConnectionString"), networkName)
            UpdatetpNetworkDatabase()

            My.Settings("TPDataConnectionString") = TPChangeDatabaseDataSource(My.Settings("TPDataConnectionString"), TPDataPath.Database)

            My.Settings.Save()

            ds_Profile.Connection.ConnectionString = My.Settings("TPDataConnectionString")
            ds_System.Connection.ConnectionString = My.Settings("TPDataConnectionString")
            tpSysInfo.CloudConnection = ds_System.GetEnableCloudConnection
            tpSetManagmentCloudEnabled(tpSysInfo.CloudConnection)
            Dim ssn As String = ds_System.GetSerialNumber()
            tpValidateSerialNumber(ssn)
            UpdatetpNetworkDatabase()
            MoveOldNetworkData()
            tpSysInfo.Location = taLocation.GetDefaultLocationName
            tpSysInfo.Company = taCompany.GetCompanyName


            ' FileSystemWatcher rejects a Path that does not exist, so the PC folder is created
            ' before fswNew is pointed at it and enabled.
            Dim vetrosfolder As String = System.IO.Path.Combine(TPDataPath.Root, "PC")
            If System.IO.Directory.Exists(vetrosfolder) = False Then
                System.IO.Directory.CreateDirectory(vetrosfolder)
            End If
            fswNew.Path = vetrosfolder
            fswNew.EnableRaisingEvents = True

            If ds_System.GetEnableCloudConnection = True Then
                CloudWizard()
                tpSetupCloudLocationsFromDatabase()

                ' Each phone watcher is enabled only when its path differs from tpCloudPath.Root.
                ' A path equal to Root is treated as unset, and that watcher is switched off.
                If Not tpCloudPath.iPhonePath = tpCloudPath.Root Then
                    fswiPhone.Path = tpCloudPath.iPhonePath
                    fswiPhone.EnableRaisingEvents = True
                Else
                    fswiPhone.EnableRaisingEvents = False
                End If
                If Not tpCloudPath.aPhonePath = tpCloudPath.Root Then
                    fswaPhone.Path = tpCloudPath.aPhonePath
                    fswaPhone.EnableRaisingEvents = True
                Else
                    fswaPhone.EnableRaisingEvents = False
                End If

                If Not tpCloudPath.aXPhonePath = tpCloudPath.Root Then
                    fswaXPhone.Path = tpCloudPath.aXPhonePath
                    fswaXPhone.EnableRaisingEvents = True
                Else
                    fswaXPhone.EnableRaisingEvents = False
                End If

                If Not tpCloudPath.iXPhonePath = tpCloudPath.Root Then
                    fswiXPhone.Path = tpCloudPath.iXPhonePath
                    fswiXPhone.EnableRaisingEvents = True
                Else
                    fswiXPhone.EnableRaisingEvents = False
                End If

            Else
                ' With the cloud option off, Root comes from the current user's registry, with an
                ' empty default, and all four phone watchers stay off.
                tpCloudPath.Root = GetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\", "CloudPath", "", "String")
                fswiPhone.EnableRaisingEvents = False
                fswaPhone.EnableRaisingEvents = False
                fswaXPhone.EnableRaisingEvents = False
                fswiXPhone.EnableRaisingEvents = False
            End If

            ' When the cloud option is on, network and cloud device lists are synced in a fixed
            ' order before GetClocksfromDatabase reads the clocks. PC licences go first, then each
            ' phone kind, then the cloud is updated from network phones, then taps, extremes, PC
            ' clocks and vetros.
            If ds_System.GetEnableCloudConnection = True Then
                UpdateNetworkPCCloudLicenses()
                UpdateNetworkWithCloudiPhones()
                UpdateNetworkWithCloudaPhones()
                UpdateNetworkWithCloudaXPhones()
                UpdateNetworkWithCloudiXPhones()
                UpdateCloudwithNetworkPhones()
                UpdateNetworkWithCloudTaps()
                UpdateNetworkWithCloudExtremes()
                UpdateNetworkWithCloudPCClocks()
                UpdateNetworkWithCloudVetros()
            End If
            GetClocksfromDatabase()

        End If 'end network

        ' This runs on both paths and uses whatever tpCloudPath holds at this point.
        SetupCloudWatchForNewPC()

        ' These default to off, and only a True from SetuptpBririniaService turns them on.
        tpCheckNetwork_F = False
        mnuService.Visible = False

        ' tpCheckNetwork_F, tpService_F and the service menu are switched on only when
        ' SetuptpBririniaService returns True.
        If SetuptpBririniaService() Then

            tpCheckNetwork_F = True

            tpService_F = True
            mnuService.Visible = True
            If tpSysInfo.CloudConnection Then
                ' The machine-wide auto-collect value drives the menu check. If the current-user
                ' value differs, it is overwritten to match: for example, LocalMachine True and
                ' CurrentUser False leads to tpSetServiceAutoCloudCollect(True).
                tpSysInfo.ServiceAutoCollect = tpGetServiceAutoCloudCollect("LocalMachine")

                mnuEnableCloudAutoCollection.Visible = True
                mnuEnableCloudAutoCollection.Checked = tpSysInfo.ServiceAutoCollect
                Dim cu As Boolean = tpGetServiceAutoCloudCollect("CurrentUser")
                If Not cu = tpSysInfo.ServiceAutoCollect Then
                    tpSetServiceAutoCloudCollect(tpSysInfo.ServiceAutoCollect)
                End If

            End If
        End If


        GetExtremeRegSettings()

        Try
            ' The message id is registered late in Load, so WndProc matches it only from this
            ' point on.
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try

        GetDisplayViewSettings()
        ' Any view value other than "Icon" falls through to list view, which hides the sort-by
        ' menu items.
        If tpSysInfo.View = "Icon" Then
            mnuIconView.Checked = True
            mnuListView.Checked = False
            mnuViewLine.Visible = True
            mnuViewByLocation.Visible = True
            mnuViewByName.Visible = True
            mnuViewByNumber.Visible = True
        Else
            mnuIconView.Checked = False
            mnuListView.Checked = True
            mnuViewLine.Visible = False
            mnuViewByLocation.Visible = False
            mnuViewByName.Visible = False
            mnuViewByNumber.Visible = False
        End If
        DisplayClocks()


        ' fswDropBox gets a path only when the cloud root exists, and its events are not enabled
        ' here.
        If Directory.Exists(tpCloudPath.Root.Trim) = True Then
            fswDropBox.Path = tpCloudPath.Root
        End If

        tpUSBDriveRead_F = False
        tmrUSBScan.Enabled = True
        Wiz_F = False
        Try
            ' With no stations loaded, the clock wizard is started by clicking its menu item. Any
            ' exception from the wizard is swallowed so that Load still finishes.
            If NumStns = 0 Then

                mnuClockWizard.PerformClick()
            End If
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Returns False when the remote login fails or either location dialog is cancelled. The
    ''' registry location defaults to an empty string. When it is Nothing or blank,
    ''' DiaRemoteLocation is shown if the cloud already has locations, and DiaNewLocation otherwise.
    ''' For example, an empty registry value and two cloud locations lead to DiaRemoteLocation, and
    ''' Cancel there returns False, which ends Load.
    ''' </summary>
    Public Function tpSetLocation() As Boolean

        tpSysInfo.Location = GetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\", "Location", "", "String")

        If TPGetLoginRemote() = False Then
            Return False
        End If
        If tpSysInfo.Location Is Nothing Then
            Dim Name() As String = GetCloudLocations()
            If Name.Length > 0 Then
                Using dlg As New DiaRemoteLocation
                    dlg.ShowDialog()
                    If dlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Return False
                    End If
                End Using
            Else
                Using dlg As New DiaNewLocation
                    dlg.ShowDialog()
                    If dlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Return False
                    End If
                End Using
            End If
        End If
        If tpSysInfo.Location.Trim = "" Then
            Dim Name() As String = GetCloudLocations()
            If Name.Length > 0 Then
                Using dlg As New DiaRemoteLocation
                    dlg.ShowDialog()
                    If dlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Return False
                    End If
                End Using
            Else


                Using dlg As New DiaNewLocation
                    dlg.ShowDialog()
                    If dlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Return False
                    End If
                End Using
            End If
        End If
        Return True

    End Function

    ''' <summary>
    ''' Builds Root\SETUP\LOCATIONS and one subfolder per tblLocation row, named from NameLocation.
    ''' Rows "Main" and "Depot" give ...\SETUP\LOCATIONS\Main and ...\SETUP\LOCATIONS\Depot. Nothing
    ''' is created when the root folder is missing. It uses its own new adapter instance, not the
    ''' form's taLocation.
    ''' </summary>
    Public Sub tpSetupCloudLocationsFromDatabase()
        If Directory.Exists(tpCloudPath.Root) = True Then
            Dim FolderName As String = System.IO.Path.Combine(tpCloudPath.Root, "SETUP")
            If System.IO.Directory.Exists(FolderName) = False Then
                System.IO.Directory.CreateDirectory(FolderName)
            End If
            FolderName = System.IO.Path.Combine(FolderName, "LOCATIONS")
            If System.IO.Directory.Exists(FolderName) = False Then
                System.IO.Directory.CreateDirectory(FolderName)
            End If
            Dim dtAllLocations As DataTable
            Dim taLocation As New alvovexDataTableAdapters.tblLocationTableAdapter
            dtAllLocations = taLocation.GetData
            Dim index As Integer = 0
            For i As Integer = index To dtAllLocations.Rows.Count - 1
                Dim Location As String = System.IO.Path.Combine(FolderName, dtAllLocations.Rows(i).Item("NameLocation"))
                ' Names containing "*" are skipped, because "*" cannot appear in a Windows folder
                ' name.
                If Not System.IO.Directory.Exists(Location) And Not Location.Contains("*") Then
                    System.IO.Directory.CreateDirectory(Location)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Watches PCPath\Temp, creating it first, so new PC entries dropped into the cloud raise
    ''' fswCloudNew events. When PCPath is missing, the watcher is left as it was.
    ''' </summary>
    Public Sub SetupCloudWatchForNewPC()
        If Directory.Exists(tpCloudPath.PCPath) Then
            Dim NewPCFolder As String = System.IO.Path.Combine(tpCloudPath.PCPath, "Temp")
            If System.IO.Directory.Exists(NewPCFolder) = False Then
                System.IO.Directory.CreateDirectory(NewPCFolder)
            End If
            fswCloudNew.Path = NewPCFolder
            fswCloudNew.EnableRaisingEvents = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True at the first service whose ServiceName equals Sv, and False when none matches
    ''' or when an exception is raised while looping.
    ''' </summary>
    Public Function isServiceInstalled(ByVal Sv As String) As Boolean
        Dim servicesG As ServiceController() = ServiceController.GetServices()
        Dim obj As ServiceController
        Try
            For Each obj In servicesG
                If obj.ServiceName = Sv Then Return True ' Found the service
            Next
            Return False          ' Not found
        Catch
            Return False
        End Try
    End Function


End Class
