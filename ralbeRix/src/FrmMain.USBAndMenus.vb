' Finds a USB drive while the main form is in front and imports or relocates its clock files, and
' runs the clock-list menus. The tmrUSBScan tick hands Extreme files to ProcessExtremeUSBFile and
' handles Bririnia setup and data files itself. Depending on tpSysInfo.Remote, files go into the
' local database or into per-clock cloud folders. tpUSBDriveRead_F latches so a drive is read once
' per insertion, and Wiz_F keeps the scan idle while the Extreme wizard runs. The other handlers
' switch between icon and list view, choose a context menu by clock type and run add, delete and
' settings dialogs, then reload the clocks from the database or cloud and redraw them with
' DisplayClocks.
Imports System.ComponentModel
Imports System.IO
Imports System.ServiceProcess
Imports System.Threading
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Work happens only while this form is the foreground window. A tick that fires while another
    ''' application or one of this program's own dialogs is in front does nothing.
    ''' </summary>
    Private Sub tmrUSBScan_Tick(sender As System.Object, e As System.EventArgs) Handles tmrUSBScan.Tick

        ' tmpResult becomes True when any file was moved to the cloud, and XBDFile_F when any
        ' Extreme file was imported locally; each one picks a summary message at the end.
        Dim tmpResult As Boolean = False
        Dim XBDFile_F As Boolean = False
        ' VLogicalName only gates the setup-file import: a registered clock whose logical name is
        ' empty has its setup file left on the drive.
        Dim VLogicalName As String = ""

        Dim VName As String = ""        '4/26/13

        Dim ActiveWindow As IntPtr
        Try
            ActiveWindow = GetForegroundWindow
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): this form is taken as foreground while it holds the focus.
            If Me.ContainsFocus Then ActiveWindow = Me.Handle
        End Try
        If ActiveWindow = Me.Handle Then

            ' tpGetUSBDrive gives an empty string when no drive is found. The result is kept in
            ' the shared tpDriveLetter, which also builds the archive path further down.
            tpDriveLetter = tpGetUSBDrive()

            If tpDriveLetter <> "" Then

                ' The latch is set before any work, so a drive left in place is read once. It is
                ' cleared when the drive is gone (else branch below), by mnuAddExtreme_Click, or
                ' by a Yes to the new-clock question in ProcessExtremeUSBFile, and each of these
                ' makes the next tick read the drive again.
                If tpUSBDriveRead_F = False Then

                    tpUSBDriveRead_F = True

                    ' While the Extreme wizard runs, the latch is set but nothing is read;
                    ' mnuAddExtreme_Click clears the latch afterwards, so the drive is scanned
                    ' then.
                    If Wiz_F = False Then
                        Dim XMsg_Str As String = ""

                        ' First pass: only files that IsExtremeDataFile accepts. Names and flags
                        ' build up in XMsg_Str, tmpResult and XBDFile_F through the ByRef
                        ' arguments.
                        Dim Files() As String = Directory.GetFiles(tpDriveLetter)
                        For Each F In Files

                            If IsExtremeDataFile(F) = True Then
                                ProcessExtremeUSBFile(F, XMsg_Str, tmpResult, XBDFile_F)
                            End If

                        Next

                        ' The drive is listed again because in remote mode the first pass moves
                        ' Extreme files away, so the second pass sees the drive as it is now.
                        Files = Directory.GetFiles(tpDriveLetter)
                        For n As Integer = 0 To Files.GetUpperBound(0)

                            '
                            ' Process Bririnia Property Files
                            '
                            If tpSysInfo.Remote = False Then

                                Dim F As String = Files(n)
                                Dim tmpVBool As Boolean = False
                                ' Local mode reads a setup file only when "4520-" & VName is in
                                ' the database with a non-empty logical name. The file is archived
                                ' only when tpReadBririniaSetupFile reports success, so a failed
                                ' read leaves it on the drive.
                                If IsBririniaSetupFile(F, VName) = True Then

                                    If taBririnia.GetBririniaCountBySN("4520-" & VName) > 0 Then
                                        VLogicalName = taBririnia.GetLogicalName("4520-" & VName)
                                        If VLogicalName <> "" Then

                                            ' DoEvents lets the form repaint between files. A tick
                                            ' that runs here does nothing because the latch is
                                            ' already set while the drive is present.
                                            Application.DoEvents()
                                            If tpReadBririniaSetupFile(Files(n)) = True Then
                                                tpArchiveBririniaFile(Files(n))
                                            End If
                                        End If
                                    End If

                                End If

                                If IsBririniaDataFile(Files(n)) = True Then

                                    ' The serial digits come from the file name: "V1234A.TPD"
                                    ' loses "A.TPD" to give "V1234", then every "V" is dropped to
                                    ' give "1234", which is looked up as "4520-1234".
                                    VName = Path.GetFileName(Files(n))
                                    VName = VName.Replace("A.TPD", "")
                                    VName = VName.Replace("V", "")

                                    Application.DoEvents()

                                    If taBririnia.GetBririniaCountBySN("4520-" & VName) > 0 Then

                                        ' The new record holds only the serial until
                                        ' FillVRecFromDB adds the database fields; its Name then
                                        ' labels the progress panel.
                                        Dim tmpVRec As New BririniaStnRec
                                        tmpVRec.SN = VName
                                        Call FillVRecFromDB(tmpVRec)

                                        pnlProgress.BringToFront()
                                        pnlProgress.Visible = True
                                        pbarImport.Value = 0
                                        lblProgress.Text = tmpVRec.Name
                                        Me.Refresh()

                                        ' Order matters: counts and the profile list are
                                        ' initialised before tpReadBririniaDataFile runs, and
                                        ' tpCalcProfileList runs after it, all before
                                        ' DisplayImportResults shows the outcome.
                                        Call InitializeCount()

                                        Call InitializeProfileList()
                                        If tpReadBririniaDataFile(Files(n), tmpVRec) = True Then
                                            tpArchiveBririniaFile(tpDriveLetter & "V" & VName & "A.TPD")
                                        End If
                                        Call tpCalcProfileList()

                                        pnlProgress.Visible = False
                                        pnlProgress.SendToBack()

                                        Call DisplayImportResults()

                                    End If

                                End If
                            '
                            'Process Bririnia Property Files from Cloud to Cloud
                            '
                            Else

                                ' Remote mode does not import. It moves or copies files into the
                                ' cloud folder tpCloudPath.BririniaPath\V<serial>.
                                Dim tmpPath As String = ""
                                Dim tmpVBool As Boolean = False
                                Dim tmpFile As String

                                ' A setup file is moved only if that clock's cloud folder already
                                ' exists; otherwise it stays on the drive. Its name swaps "A.TPS"
                                ' for "S.CSV", so "V1234A.TPS" becomes "V1234S.CSV".
                                If IsBririniaSetupFile(Files(n), VName) = True Then

                                    tmpPath = IO.Path.Combine(tpCloudPath.BririniaPath, "V" & VName)

                                    If Directory.Exists(tmpPath) = True Then

                                        tmpFile = IO.Path.GetFileName(Files(n))
                                        tmpFile = tmpFile.Replace("A.TPS", "S.CSV")
                                        tmpPath = IO.Path.Combine(tmpPath, tmpFile)
                                        ' File.Move throws when the target exists, so the older
                                        ' copy is deleted first and the newest setup file replaces
                                        ' it.
                                        If IO.File.Exists(tmpPath) = True Then
                                            IO.File.Delete(tmpPath)
                                        End If
                                        IO.File.Move(Files(n), tmpPath)

                                    End If


                                Else

                                    ' A data file is transferred only when
                                    ' GetBririniaCloudProperties succeeds. Its text is appended to
                                    ' V<serial>U.CSV, so repeated transfers build up in one cloud
                                    ' file, and the USB copy is deleted only after the append.
                                    If IsBririniaDataFile(Files(n), VName) = True Then

                                        'Transfer the bririnia file from USB Drive to the Cloud
                                        Dim tmpBririnia As New BririniaStnRec
                                        tmpBririnia.SN = "4520-" & VName
                                        tmpPath = IO.Path.Combine(tpCloudPath.BririniaPath, "V" & VName)
                                        If GetBririniaCloudProperties(tmpBririnia) = True Then

                                            tmpFile = IO.Path.GetFileName(Files(n))
                                            tmpFile = tmpFile.Replace("A.TPD", "U.CSV")
                                            tmpPath = IO.Path.Combine(tmpPath, tmpFile)

                                            Dim DataStr As String = System.IO.File.ReadAllText(Files(n))
                                            IO.File.AppendAllText(tmpPath, DataStr)
                                            IO.File.Delete(Files(n))
                                            ' Only this branch and the remote Extreme moves set
                                            ' tmpResult, so the "transferred to the cloud" message
                                            ' appears only after remote transfers.
                                            XMsg_Str = XMsg_Str & "    " & tmpBririnia.Name & vbCrLf
                                            tmpResult = True

                                        End If

                                    End If

                                End If

                            End If


                        Next

                        If tmpResult = True Then
                            MsgBox("Data from the following clocks: " & vbCrLf & vbCrLf & XMsg_Str & vbCrLf & "has been successfully transferred from the USB Drive to the cloud!", MsgBoxStyle.Information)

                        End If

                        ' XBDFile_F comes from local Extreme imports. The summary is skipped when
                        ' tpNewClock_F is set and no valid transaction was imported. Both messages
                        ' use the same XMsg_Str, so each lists every clock name gathered in either
                        ' pass.
                        If XBDFile_F = True Then
                            If tpNewClock_F = True And Valid_Count = 0 Then

                            Else

                                MsgBox("Transactions were imported successfully from the following clocks!" & vbCrLf & vbCrLf &
                                       XMsg_Str & vbCrLf & vbCrLf & Valid_Count & " imported transactions" & vbCrLf & Invalid_Count & " orphan transactions" & vbCrLf & Duplicate_Count & " duplicate transactions", MsgBoxStyle.Information)

                            End If

                        End If

                        ' The shared counters shown above are zeroed so the next drive's summary
                        ' starts from zero.
                        Valid_Count = 0
                        Invalid_Count = 0
                        Duplicate_Count = 0

                        ' After a scan the clock list is reloaded from the store that matches the
                        ' mode, then the refresh menu item's Click handler runs.
                        If tpSysInfo.Remote = False Then
                            Call GetClocksfromDatabase()
                        Else
                            Call GetClocksFromCloud()
                        End If

                        mnuRefresh.PerformClick()

                    End If

                End If
            Else
                ' Drive gone: if one had been read, the list is reloaded and redrawn once, and
                ' clearing the latch readies the scan for the next insertion.
                If tpUSBDriveRead_F = True Then
                    If tpSysInfo.Remote = False Then
                        Call GetClocksfromDatabase()
                    Else
                        Call GetClocksFromCloud()
                    End If
                    Call DisplayClocks()
                End If
                tpUSBDriveRead_F = False

            End If

        End If 'If ActiveWindow = Me.Handle Then

    End Sub

    'Check each file to see if it is Extreme setup or data data file

    Public Sub ProcessExtremeUSBFile(ByVal FS As String, ByRef MsgStr As String, ByRef Transfer_F As Boolean, ByRef Import_F As Boolean)

        ' Remote mode fills the shared tpXStn from the file (".XBD" by FillXRec_XBlue, any other
        ' name by FillXRec_DAT). It then moves the file into ExtremePath\X<serial without
        ' "2830-">, so serial "2830-00007" gives folder "X00007".
        If tpSysInfo.Remote = True Then

            If FS.Contains(".XBD") = True Then
                Call FillXRec_XBlue(FS, tpXStn)
            Else
                Call FillXRec_DAT(FS, tpXStn)
            End If

            Dim tmpPath As String = tpCloudPath.ExtremePath & "\X" & tpXStn.SN.Replace("2830-", "")
            ' A missing folder means the clock is new to the cloud. The folder is created and a
            ' properties file written, with tpXStn.Location set to this system's location first so
            ' the file carries it.
            If Directory.Exists(tmpPath) = False Then
                Directory.CreateDirectory(tmpPath)
                '
                ' Set the location of the new clock before writing its properties file
                '
                tpXStn.Location = tpSysInfo.Location
                Call CreateExtremePropertiesFile(tpXStn)
            End If

            ' If the move fails, for example because File.Move finds a file of the same name in
            ' the folder, a message is shown and the file stays on the drive. MsgStr and
            ' Transfer_F change only on success.
            Try
                Dim tmpPath2 As String = IO.Path.GetFileName(FS)
                tmpPath2 = IO.Path.Combine(tmpPath, tmpPath2)
                System.IO.File.Move(FS, tmpPath2)
                MsgStr = MsgStr & "    " & tpXStn.Name & vbCrLf
                Transfer_F = True
            Catch
                MsgBox("File: " & FS & " failed to transfer to the cloud and remains on the USB drive.", MsgBoxStyle.Exclamation)
            End Try

        Else

            ' Local mode looks up the serial read into tpXStn. An unknown clock brings up
            ' DiaExtremeNewClkQuestion; on Yes the clock list is reloaded and the USB latch
            ' cleared so the next tick reads the drive again.
            If IsExtremeDataFile(FS) = True Then

                If FS.Contains(".DAT") = True Then
                    Call FillXRec_DAT(FS, tpXStn)
                End If

                If FS.Contains(".XBD") = True Then
                    Call FillXRec_XBlue(FS, tpXStn)
                End If

                If taExtreme.ExtremeCount(tpXStn.SN.Trim) = 0 Then

                    Dim DiaNew2 As New DiaExtremeNewClkQuestion
                    DiaNew2.ShowDialog()

                    If DiaNew2.DialogResult = Windows.Forms.DialogResult.Yes Then
                        Call GetClocksfromDatabase()
                        tpUSBDriveRead_F = False
                    End If
                End If

                Dim n As Integer
                ' Bounds are inclusive, so ClockStns needs ClockCapacity + 1 entries. Every
                ' visible station whose Number equals the file's serial gets the import; a file
                ' that matches none is not imported and Import_F stays unchanged.
                For n = 0 To ClockCapacity

                    If ClockStns(n).Visible = True Then

                        If ClockStns(n).Number = tpXStn.SN Then

                            pnlProgress.Visible = True
                            pnlProgress.BringToFront()

                            ' tpReadExtremeDataFile is told which clock gets the data by the
                            ' station index n, not by the serial.
                            tpReadExtremeDataFile(FS, n)

                            pnlProgress.Visible = False
                            MsgStr = MsgStr & "    " & tpXStn.Name & vbCrLf
                            Import_F = True

                        End If

                    End If
                Next

            End If

        End If

    End Sub
    'Check each file to see if it is Bririnia setup or data data file

    Public Sub ProcessBririniaUSBFile(ByVal FS As String, ByRef MsgStr As String, ByRef Transfer_F As Boolean, ByRef Import_F As Boolean)

        ' The serial comes from the file name: "V1234.TPD" loses ".TPD" and each "V" to give
        ' "1234", then "4520-1234".
        Dim tmpBririnia As New BririniaStnRec
        tmpBririnia.SN = IO.Path.GetFileName(FS)
        tmpBririnia.SN = tmpBririnia.SN.Replace(".TPD", "")
        tmpBririnia.SN = tmpBririnia.SN.Replace("V", "")
        tmpBririnia.SN = "4520-" & tmpBririnia.SN

        Dim tmpPath As String

        If tpSysInfo.Remote = True Then

            Call GetBririniaCloudProperties(tmpBririnia)
            tmpPath = IO.Path.Combine(tpCloudPath.BririniaPath, "V" & tmpBririnia.SN.Replace("4520-", ""))

            ' With AutoCloudTransfer on, the file is moved into BririniaPath\V<serial>, and a
            ' failed move is reported with the file left in place. With it off, nothing moves;
            ' only NoOfTrans of each matching visible station is set from the cloud properties.
            If tpSettings.AutoCloudTransfer = True Then

                Try
                    System.IO.File.Move(FS, tmpPath & "\" & IO.Path.GetFileName(FS))
                    MsgStr = MsgStr & "    " & tmpBririnia.Name & vbCrLf
                    Transfer_F = True
                Catch
                    MsgBox("File: " & FS & " failed to transfer to the cloud and remains on the USB drive.", MsgBoxStyle.Exclamation)
                End Try

            Else

                For n As Integer = 0 To ClockCapacity
                    If ClockStns(n).Visible = True Then
                        If ClockStns(n).Number = tmpBririnia.SN Then
                            ClockStns(n).NoOfTrans = tmpBririnia.NoTrans
                        End If
                    End If
                Next

            End If

        Else

            ' Local mode fills the record from the database and imports the file once for each
            ' visible station with that serial, adding the name and setting Import_F for each
            ' match.
            Call FillVRecFromDB(tmpBririnia)

            For n As Integer = 0 To ClockCapacity
                If ClockStns(n).Visible = True Then
                    If ClockStns(n).Number = tmpBririnia.SN Then

                        pnlProgress.Visible = True
                        pnlProgress.BringToFront()

                        tpReadBririniaDataFile(FS, tmpBririnia)

                        pnlProgress.Visible = False
                        MsgStr = MsgStr & "    " & tmpBririnia.Name & vbCrLf
                        Import_F = True

                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Choosing location order unchecks the number and name options, then redraws.
    ''' </summary>
    Private Sub mnuViewByLocation_Click(sender As System.Object, e As System.EventArgs) Handles mnuViewByLocation.Click

        mnuViewByNumber.Checked = False
        mnuViewByName.Checked = False

        Call DisplayClocks()

    End Sub

    Private Sub dgvClocks_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClocks.CellContentClick

    End Sub

    ''' <summary>
    ''' RowIndex is -1 for header clicks, which are ignored. Column 0 holds the clock's index into
    ''' ClockStns; it is stored in the shared ClkIndex, which the context-menu handlers below read.
    ''' </summary>
    Private Sub dgvClocks_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvClocks.CellMouseClick

        If e.RowIndex >= 0 Then
            'Use the value in the first column which contains the clock index into ClockIndex

            ClkIndex = dgvClocks.Rows(e.RowIndex).Cells(0).Value

            'Select the Row
            dgvClocks.Rows(e.RowIndex).Selected = True

            If e.Button = Windows.Forms.MouseButtons.Right Then
                'Right Click - Pop-up a different context menu depedning on the type of clock

                Dim tmpType As String = ClockStns(ClkIndex).Type

                ' The menu is chosen by the clicked clock's Type. A type not listed shows no menu,
                ' but the row is still selected and ClkIndex still set.
                Select Case tmpType

                    Case "Extreme"
                        cmnuExtremeRightClick.Show(MousePosition)

                    Case "Tap"
                        cmnuTapRightClick.Show(MousePosition)

                    ' No station has the kind "Phone": the phones' kinds, whose menu the icon view gives them.
                    Case "iPhone", "Android", "XBlue Android", "XBlue iPhone"
                        cmnuPhoneRightClick.Show(MousePosition)

                    Case "PC"
                        cmnuPCRightClick.Show(MousePosition)

                    Case "Bririnia"
                        cmnuBririniaRightClick.Show(MousePosition)

                End Select

            End If

        End If

    End Sub

    Private Sub dgvClocks_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvClocks.MouseDown

    End Sub

    ''' <summary>
    ''' Icon view shows the sort-by items and their separator; list view hides them.
    ''' </summary>
    Private Sub mnuIconView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIconView.Click

        tpSysInfo.View = "Icon"
        mnuIconView.Checked = True
        mnuListView.Checked = False
        mnuViewLine.Visible = True
        mnuViewByLocation.Visible = True
        mnuViewByName.Visible = True
        mnuViewByNumber.Visible = True

        '
        'Update Registry
        '
        Try
            ' The choice is saved under the current user's registry key. If the key is missing,
            ' OpenSubKey returns Nothing and SetValue throws; the empty Catch swallows that and
            ' any other registry error, so the view still changes for this session.
            Dim RegKey As Microsoft.Win32.RegistryKey

            Dim tmpPath As String = "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin\"
            RegKey = Registry.CurrentUser.OpenSubKey(tmpPath, True)

            RegKey.SetValue("View", tpSysInfo.View)

            RegKey.Close()

        Catch

        End Try


        Call DisplayClocks()


    End Sub

    ''' <summary>
    ''' The mirror of mnuIconView_Click: it hides the sort-by items and saves "List" in the same
    ''' registry value.
    ''' </summary>
    Private Sub mnuListView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListView.Click

        tpSysInfo.View = "List"
        mnuIconView.Checked = False
        mnuListView.Checked = True
        mnuViewLine.Visible = False
        mnuViewByLocation.Visible = False
        mnuViewByName.Visible = False
        mnuViewByNumber.Visible = False

        '
        'Update Registry
        '
        Try

            Dim RegKey As Microsoft.Win32.RegistryKey

            Dim tmpPath As String = "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin\"
            RegKey = Registry.CurrentUser.OpenSubKey(tmpPath, True)

            RegKey.SetValue("View", tpSysInfo.View)

            RegKey.Close()

        Catch

        End Try

        Call DisplayClocks()


    End Sub

    ''' <summary>
    ''' After the wizard the clock list is reloaded from the mode's store, a REFRESH command is
    ''' written with "000000" and the list redrawn. tpCheckNetConnection runs half a second after
    ''' that command is written.
    ''' </summary>
    Private Sub mnuAddBririnia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddBririnia.Click

        Call BririniaWizard()

        If tpSysInfo.Remote = False Then
            Call GetClocksfromDatabase()
            tpWriteNetCommandFile("000000", "REFRESH" & vbTab)

            Call DisplayClocks()

            Thread.Sleep(500)
            tpCheckNetConnection()
        Else
            Call GetClocksFromCloud()
            tpWriteNetCommandFile("000000", "REFRESH" & vbTab)

            Call DisplayClocks()

            Thread.Sleep(500)
            tpCheckNetConnection()
        End If

    End Sub

    ''' <summary>
    ''' Runs three modal wizard steps joined by GoTo labels. Cancel at any step, or No at step 1,
    ''' ends the wizard; No at step 2 restarts step 1, and No at step 3 goes back to step 2. Each
    ''' step's form is created once and shown again when going back, which works because a modal
    ''' form is hidden, not disposed, when it closes. ReturnVal never changes, so the result is True
    ''' on every path.
    ''' </summary>
    Function AddExtremeWizard() As Boolean

        Dim ReturnVal As Boolean = True

        Dim Step1 As New WizExtreme1Info

RestartExtremeWizard:

        Step1.ShowDialog()

        If Step1.DialogResult = System.Windows.Forms.DialogResult.No Or Step1.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
        Else
            Dim Step2 As New WizExtreme2DateTime
Step2b:
            Step2.ShowDialog()

            ' Results other than No and Cancel fall through to the next step.
            Select Case Step2.DialogResult
                Case System.Windows.Forms.DialogResult.No
                    GoTo RestartExtremeWizard

                Case System.Windows.Forms.DialogResult.Cancel
                    GoTo CancelExtremeWizard

            End Select

            Dim Step3 As New WizExtreme3Final
            Step3.ShowDialog()

            Select Case Step3.DialogResult
                Case System.Windows.Forms.DialogResult.Cancel
                    GoTo CancelExtremeWizard
                Case System.Windows.Forms.DialogResult.No
                    GoTo Step2b
            End Select

            ' Finishing reloads the clocks and rereads the saved view setting, then sets the two
            ' view-menu checks to match it before redrawing.
            If tpSysInfo.Remote = True Then
                Call GetClocksFromCloud()
            Else
                Call GetClocksfromDatabase()
            End If


            Call GetDisplayViewSettings()

            If tpSysInfo.View = "Icon" Then
                mnuIconView.Checked = True
                mnuListView.Checked = False
            Else
                mnuIconView.Checked = False
                mnuListView.Checked = True
            End If

            Call DisplayClocks()

        End If

CancelExtremeWizard:

        Return ReturnVal

    End Function

    Private Sub mnuAddExtreme_Click(sender As System.Object, e As System.EventArgs) Handles mnuAddExtreme.Click

        ' Wiz_F keeps the USB scan idle during the wizard. Clearing tpUSBDriveRead_F afterwards
        ' means a drive that is still inserted is scanned on the next tick.
        Wiz_F = True
        Dim tmpResult As Boolean = AddExtremeWizard()
        tpUSBDriveRead_F = False
        Wiz_F = False

    End Sub

    ''' <summary>
    ''' On OK the network is updated from the cloud Extreme clocks, then the list is reloaded from
    ''' the database and redrawn.
    ''' </summary>
    Private Sub cmnuSendProfileToCloud_Click(sender As System.Object, e As System.EventArgs) Handles cmnuSendProfileToCloud.Click
        Dim DiaCloudProfile As New DiaSendClockProfiletoCloud

        DiaCloudProfile.ShowDialog()

        If DiaCloudProfile.DialogResult = Windows.Forms.DialogResult.OK Then

            Call UpdateNetworkWithCloudExtremes()
            Call GetClocksfromDatabase()
            Call DisplayClocks()

        End If

    End Sub

    ''' <summary>
    ''' Makes one cloud Extreme clock folder from the counter in XFile.txt under the application
    ''' root. Val parses its leading number and the result is padded to five digits, so "7" gives
    ''' "00007" and folder "X00007". Properties1.txt is copied there with its serial, name and
    ''' company lines replaced, and the counter is written back plus one.
    ''' </summary>
    Private Sub mnuTest_Click(sender As System.Object, e As System.EventArgs) Handles mnuTest1.Click

        Dim FContents As String = File.ReadAllText(tpAppPath.Root & "\XFile.txt")
        Dim n As Integer = Val(FContents)
        FContents = n.ToString.PadLeft(5, "0")
        Dim FStr As String = FContents

        System.IO.Directory.CreateDirectory(tpCloudPath.ExtremePath & "\X" & FStr)

        Dim Props1 As String() = IO.File.ReadAllLines(tpAppPath.Root & "\Properties1.txt")

        For i As Integer = 0 To Props1.GetUpperBound(0) - 1
            If Props1(i).Contains("SERIAL NUMBER:") Then
                Props1(i) = "SERIAL NUMBER: 2830-" & FStr
            End If
            If Props1(i).Contains("NAME:") Then
                Props1(i) = "NAME: Job Site #" & FStr
            End If
            If Props1(i).Contains("COMPANY NAME:") Then
                Props1(i) = "COMPANY NAME: " & tpSysInfo.Company
            End If
        Next

        IO.File.WriteAllLines(tpCloudPath.ExtremePath & "\X" & FStr & "\Properties.txt", Props1)

        n += 1
        File.Delete(tpAppPath.Root & "\XFile.txt")
        File.WriteAllText(tpAppPath.Root & "\XFile.txt", n.ToString)

    End Sub

    ''' <summary>
    ''' Does the same as mnuTest_Click with Properties2.txt as the template. File.WriteAllText
    ''' overwrites XFile.txt, so it is not deleted first.
    ''' </summary>
    Private Sub mnuTest2_Click(sender As System.Object, e As System.EventArgs) Handles mnuTest2.Click
        Dim FContents As String = File.ReadAllText(tpAppPath.Root & "\XFile.txt")
        Dim n As Integer = Val(FContents)
        FContents = n.ToString.PadLeft(5, "0")
        Dim FStr As String = FContents

        System.IO.Directory.CreateDirectory(tpCloudPath.ExtremePath & "\X" & FStr)

        Dim Props2 As String() = IO.File.ReadAllLines(tpAppPath.Root & "\Properties2.txt")

        For i As Integer = 0 To Props2.GetUpperBound(0) - 1
            If Props2(i).Contains("SERIAL NUMBER:") Then
                Props2(i) = "SERIAL NUMBER: 2830-" & FStr
            End If
            If Props2(i).Contains("NAME:") Then
                Props2(i) = "NAME: Job Site #" & FStr
            End If
            If Props2(i).Contains("COMPANY NAME:") Then
                Props2(i) = "COMPANY NAME: " & tpSysInfo.Company
            End If
        Next

        IO.File.WriteAllLines(tpCloudPath.ExtremePath & "\X" & FStr & "\Properties.txt", Props2)

        n += 1
        File.WriteAllText(tpAppPath.Root & "\XFile.txt", n.ToString)

    End Sub

    ''' <summary>
    ''' tmpLocation keeps the location from before the dialog. After OK, cloud Extreme properties
    ''' files whose LOCATION line contains that old text are rewritten with tpSysInfo.Location.
    ''' </summary>
    Private Sub mnuSetLocation_Click_1(sender As System.Object, e As System.EventArgs)
        Dim DiaLocation As New DiaRemoteLocation
        Dim tmpLocation As String

        tmpLocation = tpSysInfo.Location
        DiaLocation.ShowDialog()
        If DiaLocation.DialogResult = Windows.Forms.DialogResult.OK Then

            'Cycle the extremes in the cloud and move those at the old location to the new location

            Dim xsns As String() = Directory.GetDirectories(tpCloudPath.ExtremePath)
            ' GetUpperBound is -1 for an empty array, so a cloud path with no folders skips the
            ' loop.
            If xsns.GetUpperBound(0) >= 0 Then
                For m As Integer = 0 To xsns.GetUpperBound(0)
                    Dim x As String
                    x = xsns(m) + "\Properties.txt"

                    If File.Exists(x) Then
                        Dim PropFile As String() = File.ReadAllLines(x)
                        ' Only the first LOCATION: line of each file is checked. The loop ends
                        ' there whether or not it matched, and the file is rewritten only on a
                        ' match.
                        For n As Integer = 0 To PropFile.GetUpperBound(0) - 1
                            If PropFile(n).Contains("LOCATION:") Then
                                If PropFile(n).Contains(tmpLocation) Then

                                    PropFile(n) = "LOCATION: " & tpSysInfo.Location
                                    File.WriteAllLines(x, PropFile)
                                    Exit For

                                Else

                                    Exit For

                                End If

                            End If
                        Next
                    End If

                Next
            End If


            Call UpdateNetworkWithCloudExtremes()
            Call GetClocksfromDatabase()
            Call DisplayClocks()

        End If

    End Sub

    ''' <summary>
    ''' On Yes, the clock's folder PCPath\pc&lt;serial&gt; is deleted if present. Both branches then
    ''' remove the database record and cloud licence, update the network and rebuild the list. An
    ''' exception anywhere, such as a locked folder, stops the sequence and shows the message.
    ''' </summary>
    Private Sub cmnuRemovePCClock_Click(sender As System.Object, e As System.EventArgs) Handles cmnuRemovePCClock.Click

        Dim response As Integer

        response = MsgBox("Are you sure you want to remove this PC Clock profile from the LanriLin?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

        If response = MsgBoxResult.Yes Then

            Try

                Dim tmpSN As String = ClockStns(ClkIndex).Number
                Dim tmpPath As String = tpCloudPath.PCPath & "\pc" & tmpSN
                If Directory.Exists(tmpPath) = True Then

                    Directory.Delete(tmpPath, True)
                    taPC.DeletePCClock(ClockStns(ClkIndex).Number)
                    tpDeleteCloudPCLicense(ClockStns(ClkIndex).Number)
                    UpdateNetworkWithCloudPCClocks()
                    Call GetClocksfromDatabase()
                    Call DisplayClocks()

                Else
                    taPC.DeletePCClock(ClockStns(ClkIndex).Number)
                    tpDeleteCloudPCLicense(ClockStns(ClkIndex).Number)
                    UpdateNetworkWithCloudPCClocks()
                    Call GetClocksfromDatabase()
                    Call DisplayClocks()

                End If

            Catch

                MsgBox("Error removing this PC Clock.   Check to make sure that ZalvaRex PC associated with this PC clock is not running and try again.", MsgBoxStyle.Exclamation)

            End Try

        End If

    End Sub

    Private Sub mnuSetup_Click(sender As System.Object, e As System.EventArgs) Handles mnuSetup.Click
    End Sub

    ''' <summary>
    ''' Runs before the Extreme menu opens. The get-transactions item and its separator show only in
    ''' local mode and only for a clock with Cloud set.
    ''' </summary>
    Private Sub cmnuExtremeRightClick_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles cmnuExtremeRightClick.Opening

        If tpSysInfo.Remote = False Then

            If ClockStns(ClkIndex).Cloud = True Then
                cmnuGetExtremeTrans.Visible = True
                LineGetExtremeTrans.Visible = True

            Else
                cmnuGetExtremeTrans.Visible = False
                LineGetExtremeTrans.Visible = False
            End If

        Else
            cmnuGetExtremeTrans.Visible = False
            LineGetExtremeTrans.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The two shared flags are set before the dialog is created, so they are in place when it
    ''' runs: settings off, employee setup on.
    ''' </summary>
    Private Sub cmnuTransferEmployeeSetup_Click(sender As System.Object, e As System.EventArgs) Handles cmnuTransferEmployeeSetup.Click

        tpBririniaSettings_F = False
        tpBririniaEmployeeSetup_F = True

        Dim UsbDia As New DiaBririniaUSBTransferSteps
        UsbDia.ShowDialog()
        UsbDia.Dispose()

    End Sub

    ''' <summary>
    ''' The transfer dialog runs only when the settings dialog returns OK; afterwards the list is
    ''' reloaded and redrawn.
    ''' </summary>
    Private Sub cmnuChangeClockSettings_Click(sender As System.Object, e As System.EventArgs) Handles cmnuChangeClockSettings.Click

        Dim UsbDia As New DiaBririniaUSBChangeSettings
        UsbDia.ShowDialog()

        If UsbDia.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim UsbDia2 As New DiaBririniaUSBTransferSteps
            UsbDia2.ShowDialog()
            UsbDia2.Dispose()
            If tpSysInfo.Remote = False Then
                Call GetClocksfromDatabase()
            Else
                Call GetClocksFromCloud()
            End If


            Call DisplayClocks()
        End If

    End Sub

    Private Sub cmnuNetSetDateTime_Click(sender As System.Object, e As System.EventArgs) Handles cmnuNetSetDateTime.Click
        Dim Dia As New DiaBririniaNetSetDateTime
        Dia.ShowDialog()
    End Sub

    Private Sub cmnuNetSetClockName_Click(sender As System.Object, e As System.EventArgs) Handles cmnuNetSetClockName.Click

        Dim Dia As New DiaBririniaNetSetClockName
        Dia.ShowDialog()

        ' Only a confirmed rename redraws the list.
        If Dia.DialogResult = Windows.Forms.DialogResult.OK Then
            DisplayClocks()
        End If

    End Sub

    Private Sub cmnuNetSetPassword_Click(sender As System.Object, e As System.EventArgs) Handles cmnuNetSetPassword.Click

        Dim Dia As New DiaBririniaNetSetPassword
        Dia.ShowDialog()

    End Sub

    Private Sub cmnuNetGetUserSetup_Click(sender As System.Object, e As System.EventArgs) Handles cmnuNetGetUserSetup.Click

        Dim Dia As New DiaBririniaNetGetUserSetup
        Dia.ShowDialog()

    End Sub

    Private Sub cmnuNetTransferUserSetup_Click(sender As System.Object, e As System.EventArgs) Handles cmnuNetTransferUserSetup.Click

        Dim Dia As New DiaBririniaNetSetUsers
        ' BririniaNew.SN is set before the dialog opens so it targets the clicked clock.
        BririniaNew.SN = ClockStns(ClkIndex).Number
        Dia.ShowDialog()

    End Sub

    ''' <summary>
    ''' The clock's folder BririniaPath\V&lt;serial without "4520-"&gt; is removed in either mode,
    ''' outside the Try. The database record is deleted only in local mode, and a network clock gets
    ''' a REFRESH command. Errors in those steps are swallowed, so the list is still reloaded.
    ''' </summary>
    Private Sub cmnuDeleteClock_Click(sender As System.Object, e As System.EventArgs) Handles cmnuDeleteClock.Click

        Dim response As Integer

        response = MsgBox("Are you sure you want to delete this Bririnia Clock from the LanriLin?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Deleted Clock")

        If response = MsgBoxResult.Yes Then

            Dim tmpSN As String = ClockStns(ClkIndex).Number
            tmpSN = tmpSN.Replace("4520-", "")

            Dim tmpPath As String = tpCloudPath.BririniaPath & "\V" & tmpSN
            If Directory.Exists(tmpPath) = True Then

                Directory.Delete(tmpPath, True)

            End If
            Try
                If tpSysInfo.Remote = False Then
                    taBririnia.DeleteBririnia(ClockStns(ClkIndex).Number)
                End If

                If ClockStns(ClkIndex).Network = True Then
                    tpWriteNetCommandFile("00000", "REFRESH" & vbTab)
                End If
            Catch

            End Try

            ' Remote mode reloads from the cloud. Local mode first runs
            ' UpdateNetworkWithCloudVetros, then reloads from the database.
            If tpSysInfo.Remote = True Then
                Call GetClocksFromCloud()
            Else
                Call UpdateNetworkWithCloudVetros()
                Call GetClocksfromDatabase()
            End If
            Call DisplayClocks()


        End If
    End Sub

End Class
