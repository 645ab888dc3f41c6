' Keeps the main form's service status, menus and clock list up to date, and runs the manual
' import commands. tmrServiceStatus reads SC's status every 5 s and sets the status label and the
' start/stop menu items. The service menu handlers launch the external service control program and
' shorten that interval to 500 ms so the next tick shows the new state. The folder watchers only
' enable tmrRefresh; its tick merges cloud device folders into the database in local mode, or
' reads the cloud directly in remote mode, and then redraws the clocks. ClockStns, ClkIndex,
' tpSysInfo.Remote and tpCheckNetwork_F are shared by these handlers, and each import turns
' fswDropBox events off while it works.
Option Explicit On
Partial Public Class FrmMain
    'temporary location for moved functions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If a process named "ZalvaRex Service Control" is already running, its window is activated
    ''' instead of starting a second copy; otherwise the executable is started. When Wait_F is True
    ''' the UI thread blocks until that process exits. Any error escaping the inner launch handler
    ''' is swallowed by the outer Try.
    ''' </summary>
    Public Sub LaunchServiceControl(Wait_F As Boolean)
        Dim S As String, PArr() As System.Diagnostics.Process
        Dim P As Process, iP As Integer
        Dim psi As New ProcessStartInfo
        S = Application.StartupPath
        Try
            Dim ParentDir As String = System.IO.Path.GetDirectoryName(S)
            ' The service control executable is expected in this program's own startup folder.
            psi.FileName = S + "\ZalvaRex Service Control.exe"
            'If Service Control is already running then bring it to the front and do not launch another instance
            If Process.GetProcessesByName("ZalvaRex Service Control").Length > 0 Then
                ' All processes are scanned, and the first one with the matching name supplies
                ' both the id for AppActivate and the Process used for waiting.
                PArr = Process.GetProcesses
                For i As Integer = 0 To PArr.GetUpperBound(0)
                    If PArr(i).ProcessName = "ZalvaRex Service Control" Then
                        iP = PArr(i).Id
                        P = PArr(i)
                        Exit For
                    End If
                Next
                AppActivate(iP)
                If Wait_F Then
                    P.WaitForExit()
                End If
            Else
                Try
                    ' If Process.Start throws, the message box is shown and P stays Nothing, so
                    ' the Dispose below is skipped.
                    P = Process.Start(psi)
                    If Wait_F Then
                        P.WaitForExit()
                    End If
                Catch ex As Exception
                    MsgBox("Failed to launch the ZalvaRex Service Control." + vbNewLine + vbNewLine +
                           "Check to make sure that ZalvaRex Service is installed on this computer.", vbOKOnly + vbExclamation)
                End Try
            End If
            ' Dispose only releases this program's handle to the process; it does not end the
            ' service control program.
            If P IsNot Nothing Then P.Dispose()
        Catch
        End Try

    End Sub
    Private Sub tmrServiceStatus_Tick(sender As System.Object, e As System.EventArgs) Handles tmrServiceStatus.Tick

        SC.Refresh()
        Try

            ' Only the three status names below are handled; any other status, such as a stop
            ' still in progress, leaves the label and menus as they were.
            Select Case SC.Status.ToString
                Case "Running"
                    lblServiceStatus.ForeColor = Color.Green
                    lblServiceStatus.Text = "Running"
                    cmnuStopService.Enabled = True
                    cmnuStartService.Enabled = False
                    ' This menu text also records the current state; the service menu Click
                    ' handlers look for "Stop" in it to decide whether to show "Stopping...".
                    mnuBririniaService.Text = "Stop Service"
                    mnuBririniaService.Enabled = True
                Case "Stopped"
                    lblServiceStatus.ForeColor = Color.Red
                    lblServiceStatus.Text = "Stopped"
                    cmnuStopService.Enabled = False
                    cmnuStartService.Enabled = True
                    mnuBririniaService.Text = "Start Service"
                    mnuBririniaService.Enabled = True
                Case "StartPending"
                    lblServiceStatus.ForeColor = Color.Green
                    lblServiceStatus.Text = "Starting..."
                    cmnuStopService.Enabled = False
                    cmnuStartService.Enabled = False
                    ' While the service is starting, both context items and the main menu item are
                    ' disabled, and the menu text keeps its previous value.
                    mnuBririniaService.Enabled = False
            End Select
        Catch ex As Exception

        End Try
        ' The flag is cleared before the check runs, so each request made through it produces
        ' exactly one network check on this tick.
        If tpCheckNetwork_F Then    'If receive a command from Service what network connections have changed
            tpCheckNetwork_F = False
            tpCheckNetConnection()
        End If
        ' The click handlers set a 500 ms interval for a quick status read; this puts it back to
        ' 5000 ms after that first fast tick.
        tmrServiceStatus.Interval = 5000
    End Sub
    

    ''' <summary>
    ''' Launches the service control without waiting, then polls the status soon after. If the menu
    ''' currently reads "Stop Service", the label shows "Stopping..." until the next tick reports
    ''' the real state.
    ''' </summary>
    Private Sub mnuBririniaService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LaunchServiceControl(False)
        ' Disabling and re-enabling the timer restarts its countdown, so the 500 ms is counted
        ' from this click.
        tmrServiceStatus.Enabled = False
        tmrServiceStatus.Interval = 500
        tmrServiceStatus.Enabled = True
        If mnuBririniaService.Text.Contains("Stop") Then
            lblServiceStatus.Text = "Stopping..."
            lblServiceStatus.ForeColor = Color.Red
        End If
        tpCheckNetConnection()
    End Sub


    ''' <summary>
    ''' Imports transactions for the selected PC clock, ClockStns(ClkIndex), from its cloud folder.
    ''' The counters are reset so that DisplayImportResults reports only this import. fswDropBox is
    ''' silenced during the import so that changes in the watched folder do not start tmrRefresh.
    ''' </summary>
    Private Sub cmnuGetPCTransactions_Click(sender As System.Object, e As System.EventArgs) _
                                        Handles cmnuGetPCTransactions.Click

        Invalid_Count = 0 : Valid_Count = 0 : Duplicate_Count = 0
        fswDropBox.EnableRaisingEvents = False
        Dim S As String
        Dim PCNumber As String= ClockStns(ClkIndex).Number

        ' A clock whose name contains "Ex" counts as an expired evaluation clock, and nothing is
        ' imported.
        If ClockStns(ClkIndex).Name.Contains("Ex") Then
            MsgBox("This ZalvaRex PC Clock's evaluation period has expired." + vbNewLine + vbNewLine +
                           "Enter a valid license number to continue using this clock.", vbOKOnly + vbExclamation)
            Exit Sub
        End If

        pnlProgress.BringToFront()
        pnlProgress.Visible = True
        ' Refresh paints the progress panel now, because the import below runs on the UI thread
        ' and blocks painting until it ends.
        Refresh()

        ' For example, clock number "7" gives the folder <PCPath>\pc7 and the files
        ' "Trans-pc7.csv" and "Trans-pc7".
        S = tpCloudPath.PCPath + "\pc" + PCNumber
        If IO.Directory.Exists(S) Then      'Check Main Cloud Directory
            Dim F As String = IO.Path.Combine(S, "Trans-pc" + PCNumber + ".csv")
            If IO.File.Exists(F) Then      'Import any new transactions from the PC Clock
                tpReadPCClockDataFile(F, ClkIndex)
            End If
            ' The name without an extension is checked separately, so both files are read when
            ' both exist.
            F = IO.Path.Combine(S, "Trans-pc" + PCNumber)
            If IO.File.Exists(F) Then      'Import any new transactions from the PC Clock
                tpReadPCClockDataFile(F, ClkIndex)
            End If
        End If
        ' After the import, cloud PC clocks are merged into the database, ClockStns is reloaded
        ' from it and the clocks are redrawn.
        UpdateNetworkWithCloudPCClocks()
        GetClocksfromDatabase()
        DisplayClocks()
        pnlProgress.Visible = False
        pnlProgress.SendToBack()
        DisplayImportResults()
        fswDropBox.EnableRaisingEvents = True


    End Sub

    Private Sub cmnuPCRightClick_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) _
                                        Handles cmnuPCRightClick.Opening
        ' The Get Transactions item and its separator appear only in local mode and only for a
        ' cloud clock.
        If tpSysInfo.Remote = False Then
            If ClockStns(ClkIndex).Cloud Then
                cmnuGetPCTransactions.Visible = True
                LineGetPCTransactions.Visible = True
            Else
                cmnuGetPCTransactions.Visible = False
                LineGetPCTransactions.Visible = False
            End If
        Else
            cmnuGetPCTransactions.Visible = False
            LineGetPCTransactions.Visible = False
        End If


    End Sub

    Private Sub mnuRefresh_Click(sender As System.Object, e As System.EventArgs) Handles mnuRefresh.Click

        ' The REFRESH command file is written before reloading, addressed with the "00000" number.
        tpWriteNetCommandFile("00000", "REFRESH" & vbTab)

        ' Remote mode reads clocks straight from the cloud. Local mode first merges each cloud
        ' device type into the database, then reloads from it and removes orphan phones.
        If tpSysInfo.Remote Then
            GetClocksFromCloud()
        Else
            UpdateNetworkPCCloudLicenses()
            UpdateNetworkWithCloudiPhones()
            UpdateNetworkWithCloudaPhones()
            UpdateNetworkWithCloudTaps()
            UpdateNetworkWithCloudExtremes()
            UpdateNetworkWithCloudPCClocks()
            UpdateNetworkWithCloudVetros()
            GetClocksfromDatabase()     'Update display with new ones from cloud
            RemoveOrphanPhones()
        End If
        GetDisplayViewSettings()
        ' Any view value other than "Icon" is treated as list view, which hides the sort-by
        ' options.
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


    End Sub

    'Watch drop box and check for any new cloud folders or phone folders (folders with phone)
    Private Sub fswNew_Changed (sender As Object, e As System.IO.FileSystemEventArgs) _
                        Handles fswNew.Created, fswNew.Changed
        ' Watcher events only arm tmrRefresh. The tick does the reload and then disables the
        ' timer, so several events before one tick cause a single reload.
        tmrRefresh.Enabled=True

    End Sub    'End of fswNew

    Private Sub fswCloudNew_Changed (sender As Object, e As System.IO.FileSystemEventArgs) _
                        Handles fswCloudNew.Created, fswCloudNew.Changed
        tmrRefresh.Enabled=True
    End Sub

    Private Sub fswDropBox_Changed(sender As Object, e As System.IO.FileSystemEventArgs) _
                        Handles fswDropBox.Changed
        tmrRefresh.Enabled=True
    End Sub
    
    ''' <summary>
    ''' For each network clock, the existence of a file named V&lt;serial&gt; in the service's
    ''' Connection folder sets its label green or red and its NetworkConnection flag. The loop runs
    ''' up to the upper bound of lblConnLst.
    ''' </summary>
    Private Sub fswConnection_Changed(sender As Object, e As System.IO.FileSystemEventArgs) _
                      Handles fswConnection.Changed, fswConnection.Deleted

        Dim i As Integer = 0
        Dim s As String = ""
        Do
            ' The first invisible station ends the scan, since visible stations fill the front of
            ' ClockStns; isClock relies on the same rule.
            If ClockStns(i).Visible = False Then Exit Sub
            If ClockStns(i).Network Then
                ' Only the "4520-" prefix is removed, so "4520-123456" checks for the file
                ' V123456; other numbers are used unchanged.
                s = tpSysInfo.ServicePath + "\Bririnia\Connection\V" + ClockStns(i).Number.Replace("4520-", "")
                If (IO.File.Exists(s)) Then
                    lblConnLst(i).ForeColor = Color.Green
                    ClockStns(i).NetworkConnection = True
                Else
                    lblConnLst(i).ForeColor = Color.Red
                    ClockStns(i).NetworkConnection = False
                End If
            End If
            i = i + 1
        Loop Until i > lblConnLst.GetUpperBound(0)
    End Sub

    'Timer that handles refreshing display after incoming file arrives
    Private Sub tmrRefresh_Tick(sender As System.Object, e As System.EventArgs) Handles tmrRefresh.Tick

        ' Local mode merges every cloud device folder into the local database before reloading;
        ' remote mode reads the clock list from the cloud instead.
        If tpSysInfo.Remote = False Then
            UpdateNetworkWithCloudiPhones()
            UpdateNetworkWithCloudaPhones()
            UpdateNetworkWithCloudaXPhones()
            UpdateNetworkWithCloudiXPhones()
            UpdateNetworkWithCloudTaps()
            UpdateNetworkWithCloudExtremes()
            UpdateNetworkWithCloudPCClocks()
            UpdateNetworkWithCloudVetros()
            GetClocksfromDatabase()      'Branch to get from Main cloud files
        Else
            GetClocksFromCloud()      'Branch to get from Main cloud files
        End If
        DisplayClocks()
        
        ' Disabling the timer here makes each tick a single reload; the watcher handlers enable it
        ' again on the next event.
        tmrRefresh.Enabled = False

    End Sub


    Private Sub cmnuExtremeSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuExtremeSettings.Click
        Dim Dialog As New DiaExtremeSettings

        Dialog.ShowDialog()
        ' The clock list is reloaded and redrawn only when the dialog returns OK.
        If Dialog.DialogResult = DialogResult.OK Then
            If tpSysInfo.Remote Then
                GetClocksFromCloud()
            Else
                GetClocksfromDatabase()
            End If
            DisplayClocks()
            Dialog.Dispose()
        End If

    End Sub

    Private Sub cmnuBririniaSettings_Click(sender As System.Object, e As System.EventArgs) Handles cmnuBririniaSettings.Click

        Dim frmBririnia As New DiaBririniaSettings
        frmBririnia.ShowDialog()
        If frmBririnia.DialogResult = DialogResult.OK Then
            If tpSysInfo.Remote Then
                GetClocksFromCloud()
            Else
                GetClocksfromDatabase()
            End If

            ' For a network station, the flag asks the next tmrServiceStatus tick to run a network
            ' connection check.
            If ClockStns(ClkIndex).Network Then
                tpCheckNetwork_F = True
            End If
            ' The REFRESH command file follows the reload, so the new settings are signalled after
            ' they are read back.
            tpWriteNetCommandFile("00000", "REFRESH" & vbTab)

            DisplayClocks()
            frmBririnia.Dispose()

        End If
        ' The USB read flag and drive letter are cleared whatever the dialog returned.
        tpUSBDriveRead_F = False : tpDriveLetter = ""
    End Sub

    ''' <summary>
    ''' Reads every file in BririniaPath\V&lt;serial&gt; for the selected station. Data files are
    ''' parsed with the station's record and archived after a successful read; setup files are
    ''' archived as they are. Profile totals are calculated once, after every file has been handled.
    ''' </summary>
    Private Sub cmnuGetTransFromBririnia_Click (sender As Object, e As System.EventArgs) _
                                    Handles cmnuGetBririniaTrans.Click
        Dim PathToFiles As String
        Dim NoTrans_F As Boolean = False
        fswDropBox.EnableRaisingEvents = False

        Dim SN As String = ClockStns(ClkIndex).Number
        ' For example "4520-123456" gives the folder BririniaPath\V123456.
        SN = SN.Replace("4520-", "")
        PathToFiles = tpCloudPath.BririniaPath + "\V" + SN

        If IO.Directory.Exists(PathToFiles) Then
            Dim strFiles(), S As String
            Dim VRec As BririniaStnRec, K As Integer, Path As String, Dest As String, SetupType As String
            VRec = New BririniaStnRec
            VRec.SN = SN
            ' Station properties come from the cloud in remote mode and from the database
            ' otherwise; the record is handed to every data-file read below.
            If tpSysInfo.Remote Then GetBririniaCloudProperties(VRec) Else FillVRecFromDB(VRec)
            pnlProgress.BringToFront() : pnlProgress.Visible = True
            pnlProgress.Visible = True
            pbarImport.Value = 0
            lblProgress.Text = VRec.Name
            Refresh()
            strFiles = Nothing
            strFiles = IO.Directory.GetFiles(PathToFiles)       'Get bririnia data from PATH
            ' Counters and the profile list are reset before the loop, because tpCalcProfileList
            ' and DisplayImportResults work on totals from all files.
            InitializeCount()
            InitializeProfileList()

            For k = 0 To strFiles.GetUpperBound(0)
                S = IO.Path.GetFileName(strFiles(k))
                If (IsBririniaDataFile(strFiles(k))) Then
                    ' ArchiveFile is called only when the read returns True, so a file that fails
                    ' to read is not archived.
                    If tpReadBririniaDataFile(strFiles(k), VRec) Then
                        'Make sure to have the right path to the file because the file could be in the Bririnia\Orphan directory
                        Path = IO.Path.Combine(tpDataPath.Root, "Bririnia")
                        ArchiveFile(strFiles(k), Path)
                    End If
                End If

                SetupType = ""
                ' Each file is also tested as a setup file, separately from the data-file test
                ' above.
                If IsBririniaSetupFile(strFiles(k), SetupType) Then
                    Dest = IO.Path.Combine(tpDataPath.Root, "Bririnia")
                    ArchiveFile(strFiles(k), Dest)
                End If

            Next
            tpCalcProfileList()

            pnlProgress.Visible = False
            pnlProgress.SendToBack()
            DisplayImportResults()
        End If
        If NoTrans_F Then
            MsgBox("There are no transactions to import.", vbInformation)

        Else
            ' Cloud Vetros are merged into the database and the clock list is reloaded, so changes
            ' from the import show in the display.
            UpdateNetworkWithCloudVetros()
            GetClocksfromDatabase()      'Branch to get from Main cloud files
            DisplayClocks()

        End If
        fswDropBox.EnableRaisingEvents = True

    End Sub


    Private Sub cmnuChangeNetworkSettings_Click (sender As Object, e As System.EventArgs) _
                                Handles cmnuChangeNetworkSettings.Click
        Dim frmBririniaNet As New DiaBririniaUSBNetwork
        frmBririniaNet.ShowDialog()

    End Sub

    Private Sub cmnuBririniaRightClick_Opening (sender As Object, e As System.ComponentModel.CancelEventArgs) _
                                Handles cmnuBririniaRightClick.Opening
        Dim VRec As BririniaStnRec
        VRec = New BririniaStnRec
        ' The full station number, including any prefix, is used as the record's serial here.
        VRec.SN = ClockStns(ClkIndex).Number
        If tpSysInfo.Remote Then
            GetBririniaCloudProperties(VRec)
        Else
            FillVRecFromDB(VRec)
        End If
        cmnuNetworkFunctions.Enabled = VRec.EthernetEnabled

        cmnuNetworkFunctions.Enabled = False
        ' Network functions are enabled only when the status label reads Running, tpService_F is
        ' set and the station is a network one. They stay disabled for a cloud station in local
        ' mode. And evaluates all three terms.
        If lblServiceStatus.Text.Contains("Running") And tpService_F And ClockStns(ClkIndex).Network Then
            cmnuNetworkFunctions.Enabled = True
            If tpSysInfo.Remote = False And ClockStns(ClkIndex).Cloud Then
                cmnuNetworkFunctions.Enabled = False
            End If
        End If

        ' Same visibility rule as the PC clock menu: shown only in local mode for a cloud station.
        If tpSysInfo.Remote = False Then
            If ClockStns(ClkIndex).Cloud Then
                cmnuGetBririniaTrans.Visible = True
                LineGetBririniaTransactions.Visible = True
            Else
                cmnuGetBririniaTrans.Visible = False
                LineGetBririniaTransactions.Visible = False
            End If
        Else
            cmnuGetBririniaTrans.Visible = False
            LineGetBririniaTransactions.Visible = False
        End If


    End Sub

    Private Sub cmnuSetExtremeName_Click (sender As Object, e As System.EventArgs) _
                                Handles cmnuSetExtremeName.Click
        Dim Dialog As New DiaExtremeSetName
        Dialog.ShowDialog()
        ' The USB transfer steps dialog follows only when the name dialog returns OK.
        If Dialog.DialogResult = DialogResult.OK Then
            Dim Dialog2 As New DiaExtremeUSBTransferSteps
            Dialog2.ShowDialog()
            Dialog2.Dispose()
        End If
    End Sub

    Private Sub mnuConnectionCheck_Click (sender As Object, e As System.EventArgs) _
                                Handles mnuConnectionCheck.Click
        ' The check itself runs on the next tmrServiceStatus tick, which reads and clears this
        ' flag.
        tpCheckNetwork_F = True
    End Sub
    ''' <summary>
    ''' Strips known file suffixes, then takes the serial after the leading letter: six characters
    ''' after "V", five after "X". For example "V123456U.CSV" gives "V123456" and then "123456";
    ''' "X12345A.TPD" gives "12345". A name that is not numeric afterwards returns the text "-1".
    ''' </summary>
    Function GetSerialNumber(ByVal FN As String) As String
        ' The lettered suffixes must be removed before the plain ".CSV", or the letter would
        ' remain; Replace is case-sensitive, so lower-case extensions are not stripped.
        FN = FN.Replace("U.CSV", "")
        FN = FN.Replace("N.CSV", "")
        FN = FN.Replace("A.CSV", "")
        FN = FN.Replace("A.TPD", "")
        FN = FN.Replace(".CSV", "")
        FN = FN.Replace(".DAT", "")
        FN = FN.Replace(".TPD", "")

        ' An empty name throws here, and a name shorter than the requested length throws in
        ' Substring below. Other first letters keep the whole stripped name.
        Dim T As String = FN.Substring(0, 1)

        Select Case T
            Case "V"
                FN = FN.Substring(1, 6)
            Case "X"
                FN = FN.Substring(1, 5)
        End Select
        If Not IsNumeric(FN) Then
            GetSerialNumber = -1
        Else
            GetSerialNumber = FN
        End If

    End Function
    ''' <summary>
    ''' Linear search from index 0 to ClockCapacity inclusive, returning the first visible station
    ''' whose Number equals N exactly, or -1. For example "4520-123456" matches only a station
    ''' stored with that prefix.
    ''' </summary>
    Public Function isClock(ByVal N As String) As Integer

        isClock = -1
        For i = 0 To ClockCapacity
            If ClockStns(i).Visible Then
                If ClockStns(i).Number = N Then
                    Return i
                End If
            Else    'any empty line (i.e. not visible) means we have reached the end of the list.
                Return -1
            End If
        Next

    End Function

    Private Sub lblServiceStatusHeader_MouseClick (sender As Object, e As System.Windows.Forms.MouseEventArgs) _
                            Handles lblServiceStatusHeader.MouseClick

    End Sub

    Private Sub cmnuStartService_Click (sender As Object, e As System.EventArgs) Handles cmnuStartService.Click

        ' Starts the service control without waiting and polls the status after 500 ms.
        LaunchServiceControl(False)
        tmrServiceStatus.Enabled = False
        tmrServiceStatus.Interval = 500
        tmrServiceStatus.Enabled = True

    End Sub

    Private Sub cmnuStopService_Click (sender As Object, e As System.EventArgs) Handles cmnuStopService.Click
        LaunchServiceControl(False)
        tmrServiceStatus.Enabled = False
        tmrServiceStatus.Interval = 500
        tmrServiceStatus.Enabled = True

        tpCheckNetwork_F = True
        ' Restarting the timer at 5000 ms replaces the 500 ms set just above, so the next status
        ' read comes about five seconds after the click, and "Stopping..." is shown until then.
        tmrServiceStatus.Enabled = False : tmrServiceStatus.Interval = 5000 : tmrServiceStatus.Enabled = True
        lblServiceStatus.Text = "Stopping..."
        lblServiceStatus.ForeColor = Color.Red

    End Sub

    Private Sub cmnuGetNOfTrans_Click (sender As Object, e As System.EventArgs) Handles cmnuGetNOfTrans.Click
        Dim GetNOfTrans As New DiaGetNOfTrans
        GetNOfTrans.ShowDialog()

    End Sub

    ''' <summary>
    ''' Handles the service menu Click: the menu text, set by the status tick, decides whether
    ''' "Stopping..." is shown while the service control is open.
    ''' </summary>
    Private Sub mnuBririniaService2_Click (sender As Object, e As System.EventArgs) Handles mnuBririniaService.Click

        LaunchServiceControl(False)
        tmrServiceStatus.Enabled = False
        tmrServiceStatus.Interval = 500
        tmrServiceStatus.Enabled = True
        If mnuBririniaService.Text.Contains("Stop") Then
            lblServiceStatus.Text = "Stopping..."
            lblServiceStatus.ForeColor = Color.Red
        End If
        tpCheckNetConnection()

    End Sub

    Private Sub mnuViewServiceLog2_Click (sender As Object, e As System.EventArgs) Handles mnuViewServiceLog.Click

        Dim ViewLog As New DiaServiceLog
        ' Show opens the log window without blocking the main form.
        ViewLog.Show()

    End Sub

    Private Sub mnuFindData2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuChangeCloudFolder_Click (sender As Object, e As System.EventArgs) Handles LLabelCloudFolder.LinkClicked

        ' The dialog starts from the current cloud root; on OK the value in tpCloudPath.Root is
        ' saved.
        Dim SetupDlg As DiaCloudPathLocate = New DiaCloudPathLocate(tpCloudPath.Root)
        SetupDlg.ShowDialog()
        If SetupDlg.DialogResult = DialogResult.OK Then
            Dim keyTPRegistry As Microsoft.Win32.RegistryKey
            Dim strkeyTPRegistry As String

            strkeyTPRegistry = "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\"

            ' OpenSubKey with writable True does not create the key, so the Cloud key must already
            ' exist under HKEY_CURRENT_USER.
            keyTPRegistry = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strkeyTPRegistry, True)
            keyTPRegistry.SetValue("CloudPath", tpCloudPath.Root)
            keyTPRegistry.Close()
            UpdateNetworkWithCloudiPhones()
            UpdateNetworkWithCloudaPhones()
            UpdateNetworkWithCloudExtremes()
            UpdateNetworkWithCloudTaps()
            GetClocksfromDatabase()     'Refresh from new DB
            RemoveOrphanPhones()        'Remove any orphan phones
            DisplayClocks()

            ' The drop-box watcher is moved to the new root so later events come from the new
            ' folder.
            fswDropBox.Path = tpCloudPath.Root
        End If


    End Sub

    Private Sub mnuSystemSettings2_Click (sender As Object, e As System.EventArgs)

    End Sub


    Private Sub mnuEnableCloudAutoCollection_Click (sender As Object, e As System.EventArgs) _
                                    Handles mnuEnableCloudAutoCollection.Click
        Dim status As String = ""
        ' A service that is not installed throws here and counts as not running.
        Try
            SC.Refresh()
            status = SC.Status.ToString
        Catch
        End Try

        If status = "Running" Then
            ' The menu check is flipped first, and the new state is both saved and sent as command
            ' 128 when enabled or 129 when disabled.
            mnuEnableCloudAutoCollection.Checked = Not mnuEnableCloudAutoCollection.Checked
            tpSetServiceAutoCloudCollect(mnuEnableCloudAutoCollection.Checked)
            If mnuEnableCloudAutoCollection.Checked = True Then
                SC.ExecuteCommand(128)
            Else
                SC.ExecuteCommand(129)
            End If
        Else
            MsgBox("The ZalvaRex Service must be running in order to make this change.", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Shows the clock type chooser and runs the matching setup. The Start label lets a sub-dialog
    ''' returning Retry, or a set Again_F after the Bririnia wizard, bring the chooser back.
    ''' </summary>
    Private Sub mnuClockWizard_Click (sender As Object, e As System.EventArgs) Handles mnuClockWizard.Click
Start:
        Dim Wiz As New WizWhichClocks
        Wiz.ShowDialog()
        Wiz.Dispose()

        ' The wizard's button result picks the clock type. No and Abort both add Extreme clocks,
        ' with and without the blue flag. Cancel runs the Bririnia wizard.
        Select Case Wiz.DialogResult
            Case DialogResult.No 'Add Only Extremes.  No to Extremes.
                tpExtremeBlueWiz_F = True
                AddExtremeWizard()
                tpUSBDriveRead_F = False
                Wiz_F = False
            Case DialogResult.Cancel
                BririniaWizard()
                If Again_F Then
                    GoTo Start
                Else
                    ' After the Bririnia wizard, local mode reloads from the database and remote
                    ' mode from the cloud. Either way a REFRESH command is written, then the
                    ' network check runs after a 500 ms pause.
                    If Not tpSysInfo.Remote Then
                        GetClocksfromDatabase()
                        tpWriteNetCommandFile("000000", "REFRESH" & vbTab)
                        DisplayClocks()
                        Threading.Thread.Sleep(500)
                        tpCheckNetConnection()
                    Else
                        GetClocksFromCloud()
                        DisplayClocks()
                        tpWriteNetCommandFile("000000", "REFRESH" & vbTab)
                        DisplayClocks()
                        Threading.Thread.Sleep(500)
                        tpCheckNetConnection()
                    End If
                End If
            Case DialogResult.Abort
                tpExtremeBlueWiz_F = False
                AddExtremeWizard()
                tpUSBDriveRead_F = False
                Wiz_F = False
            Case DialogResult.Retry
                Dim DlgTapInstructions As New WizTapInstructions
                DlgTapInstructions.ShowDialog()
                If DlgTapInstructions.DialogResult = DialogResult.Retry Then
                    GoTo Start
                End If
            Case DialogResult.Ignore
                Dim PCInstruction As New WizPCInstructions
                PCInstruction.ShowDialog()
                If PCInstruction.DialogResult = DialogResult.Retry Then
                    GoTo Start
                End If
            Case DialogResult.Yes
                Dim SmartPhoneInfo As New WizSmartPhoneInfo
                SmartPhoneInfo.ShowDialog()
                If SmartPhoneInfo.DialogResult = DialogResult.Retry Then
                    GoTo Start
                End If

        End Select

    End Sub
    Private Sub mnuCheckForServiceUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuSysSettings_Click (sender As Object, e As System.EventArgs) Handles mnuSysSettings.Click
        Dim Dialog As New DiaSettings
repeat:
        Dialog.ShowDialog()
        ' The same dialog instance is shown again when the remote login fails after a remote
        ' location change.
        If Dialog.DialogResult = DialogResult.OK Then         'Note dialog will not close unless it has a path if in cloud mode
            ' A changed cloud folder is saved to the registry under the same Cloud key as the
            ' cloud folder link, and the drop-box watcher is moved to it.
            If tpCloudLocationChange_F Then
                Dim keyTPRegistry As Microsoft.Win32.RegistryKey
                Dim strkeyTPRegistry As String = "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\"
                keyTPRegistry = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strkeyTPRegistry, True)
                keyTPRegistry.SetValue("CloudPath", tpCloudPath.Root)
                keyTPRegistry.Close()
                fswDropBox.Path = tpCloudPath.Root
            End If
            If tpSysInfo.Remote Then
                If tpRemoteLocationChange_F Then
                    If Not TPGetLoginRemote() Then GoTo repeat
                End If

                GetClocksFromCloud()
            Else
                ' With a cloud connection the cloud wizard and new-PC watch are set up; without
                ' one the new-cloud watcher stops raising events.
                If tpSysInfo.CloudConnection Then
                    CloudWizard()
                    SetupCloudWatchForNewPC()
                Else
                    fswCloudNew.EnableRaisingEvents = False
                End If
                UpdateNetworkPCCloudLicenses()
                UpdateNetworkWithCloudiPhones()
                UpdateNetworkWithCloudaPhones()
                UpdateNetworkWithCloudTaps()
                UpdateNetworkWithCloudExtremes()
                UpdateNetworkWithCloudPCClocks()
                RemoveOrphanPhones()
                GetClocksfromDatabase()
            End If
            DisplayClocks()

        End If
    End Sub

    ''' <summary>
    ''' Imports a single file chosen in the dialog, and only in local mode. The type comes from the
    ''' file name's first letter, "V" or "X", unless the name contains "Trans-pc", which takes
    ''' precedence.
    ''' </summary>
    Private Sub mnuFindImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFindImportData.Click

        Dim Find As New DiaFindImportData
        Dim SN As String
        Dim VRec As BririniaStnRec
        Dim I As Integer, TN As String
        Find.ShowDialog()

        If Find.DialogResult = DialogResult.OK Then
            If tpSysInfo.Remote = False Then

                Dim FN As String = IO.Path.GetFileName(tpImportFile)

                Dim T As String = FN.Substring(0, 1)

                If FN.Contains("Trans-pc") Then
                    T = "Trans-pc"
                End If
                Select Case T
                    Case "V"
                        If Not FN.Contains("Orphans") Then

                            ' For example "V123456U.CSV" gives "123456", stored in the database as
                            ' "4520-123456".
                            SN = GetSerialNumber(FN)
                            SN = "4520-" + SN    'That's how it is stored in the database
                            VRec = New BririniaStnRec
                            VRec.SN = SN
                            FillVRecFromDB(VRec)
                            ' Nothing is imported unless the serial matches a visible station.
                            If isClock(SN) >= 0 Then
                                InitializeCount() : InitializeProfileList()
                                If tpReadBririniaDataFile(tpImportFile, VRec) Then
                                    tpArchiveBririniaFile(tpImportFile)
                                End If
                                tpCalcProfileList() : DisplayImportResults()
                            End If
                        Else
                            ' An orphan file is archived after a successful read, and a leftover
                            ' VOrphans.tmp is then renamed to VOrphans.csv.
                            If tpReadBririniaOrphanFile(tpImportFile) Then
                                tpArchiveBririniaFile(tpImportFile)
                                ' These paths are joined by plain concatenation, so
                                ' tpDataPath.Root must end with a backslash here.
                                If IO.File.Exists(tpDataPath.Root + "Bririnia\Orphan\VOrphans.tmp") Then
                                    IO.File.Move(tpDataPath.Root + "Bririnia\Orphan\VOrphans.tmp", tpDataPath.Root + "Bririnia\Orphan\VOrphans.csv")
                                End If
                            End If
                        End If

                    Case "X"
                        ' The X serial is prefixed with "2830-" before the station lookup.
                        TN = GetSerialNumber(FN)
                        If TN.Length = 7 Then
                            TN = TN.Substring(0, 5)
                        End If
                        TN = "2830-" + TN
                        I = isClock(TN)
                        If (I >= 0) Then
                            InitializeCount()
                            tpReadExtremeDataFile(tpImportFile, I)
                            DisplayImportResults()
                        End If
                    Case "Trans-pc"
                        ' "Trans-pc7.csv" gives "7", which is looked up with no prefix, matching
                        ' how PC clock numbers are used in the cloud folder names.
                        TN = FN.Replace("Trans-pc", "")
                        TN = TN.Replace(".CSV", "")
                        TN = TN.Replace(".csv", "")
                        I = isClock(TN)

                        If (I >= 0) Then
                            ' Expired evaluation PC clocks are refused here, the same as in the
                            ' cloud import.
                            If (ClockStns(I).Name.Contains("Ex")) Then
                                MsgBox("This ZalvaRex PC Clock's evaluation period has expired." + vbNewLine + vbNewLine +
                               "Enter a valid license number to continue using this clock.", vbOKOnly + vbExclamation)
                                Exit Sub
                            End If
                            pnlProgress.BringToFront()
                            pnlProgress.Visible = True
                            Refresh()
                            tpReadPCClockDataFile(tpImportFile, I)

                            pnlProgress.Visible = False
                            pnlProgress.SendToBack()

                            DisplayImportResults()
                        End If
                    Case "tap"
                    Case "Transaction"

                End Select


            End If
        End If

    End Sub

    Private Function GetHeaderRec(ByVal R As String, ByVal Recs As String()) As Boolean

        Dim I1 As String = R
        Dim Chars(0) As Char
        Chars(0) = CChar(",")
        Dim iR As Integer
        Recs = I1.Split(Chars)
        For iR = 0 To Recs.GetUpperBound(0)
            R = Recs(iR)
        Next

    End Function


    Private Sub mnuInitializeUSB2_Click (sender As Object, e As System.EventArgs) Handles mnuInitializeUSB2.Click
        Dim FrmUSBMenu As New FrmUSBDrive
        ' The USB drive form is modal and is disposed as soon as it closes.
        FrmUSBMenu.ShowDialog()
        FrmUSBMenu.Dispose()

    End Sub

    Private Sub fswiPhone_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles fswiPhone.Changed
        tmrRefresh.Enabled = True
    End Sub

    Private Sub picStn5_Click(sender As Object, e As System.EventArgs) Handles picStn5.Click
    End Sub

    Private Sub picStn6_Click(sender As Object, e As System.EventArgs) Handles picStn6.Click

    End Sub



    Private Sub cmnuPCSettings_Click (sender As Object, e As System.EventArgs) Handles cmnuPCSettings.Click
        Dim Dialog As New DiaPCSettings

        Dialog.ShowDialog()

        ' The clock list is reloaded whatever the dialog returned, from the cloud in remote mode
        ' or the database otherwise.
        If tpSysInfo.Remote Then GetClocksFromCloud() Else GetClocksfromDatabase()
        DisplayClocks()
        Dialog.Dispose()
    End Sub

    Private Sub fswaPhone_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles fswaPhone.Changed
        ' Same as the other watchers: arming tmrRefresh defers the reload to its next tick.
        tmrRefresh.Enabled = True
    End Sub  
End Class
