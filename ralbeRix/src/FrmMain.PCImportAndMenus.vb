' Imports PC clock transaction files into the transactions table and handles the main form's
' context-menu commands for phones, Tap and Extreme stations. tpReadPCClockDataFile reads a file,
' drops repeated lines, checks each remaining line against profiles and existing transactions, and
' has FillTransRow complete every accepted row. It then saves all rows in one batch, recalculates
' each profile it touched and archives the file. The menu handlers share ClockStns(ClkIndex) as
' the selected station and tpSysInfo.Remote to choose between cloud and database work. They share
' Invalid_Count, Valid_Count and Duplicate_Count as the import tallies, and finish by reloading
' the station list and calling DisplayClocks.
Imports System.IO
Imports System.Security.AccessControl

Imports Microsoft.Win32
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True after a successful import, or when the file held no lines and was deleted;
    ''' returns False after any error caught by the outer handler. Idx selects the ClockStns entry
    ''' whose name and location are stamped on every row.
    ''' </summary>
    Public Function tpReadPCClockDataFile(ByVal F As String, ByVal Idx As Integer) As Boolean
        Dim dtLoc As DataTable
        Dim drProfile As DataRow
        Dim dtDup As DataTable
        Dim dtPro As DataTable
        Dim dtTrans As DataTable
        Dim dblProfile As Double
        Dim dblLocation As Double
        Dim Item() As String
        Dim Data() As String
        Dim strLine As String
        Dim strUserID As String
        Dim dtdDateTime As Date
        Dim bTest As Boolean
        Dim bInvalid As Boolean
        Dim iStatus As Integer
        Dim TotalImports As Integer
        Dim rowNew As DataRow
        Dim strExtension As String
        Dim dblProfilePtr() As Double

        Dim taTrans As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim taPro As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim taLoc As New alvovexDataTableAdapters.tblLocationTableAdapter

        ' One slot for each user ID from 0 to 10000; the value -1 marks a user with no
        ' transactions in this file.
        ReDim dblProfilePtr(10000)
        bInvalid = False

        Invalid_Count = 0
        Valid_Count = 0
        Duplicate_Count = 0

        taTrans.Connection.ConnectionString = My.Settings("TPDataConnectionString")
        dtTrans = taTrans.GetData()
        taPro.Connection.ConnectionString = My.Settings("TPDataConnectionString")

        Try
            For C = 0 To 10000
                dblProfilePtr(C) = -1
            Next

            bTest = True

            strExtension = Path.GetExtension(F)

            If strExtension = ".csv" Then
                Data = File.ReadAllLines(F)
                'Remove the duplicates
            Else
                ' Files without a .csv extension go through tpReadSecureFile instead of being read
                ' as plain text.
                Data = tpReadSecureFile(F)
            End If

            Item = RemoveDuplicates(Data)
            ' Lines dropped by RemoveDuplicates are tallied as duplicates before any database
            ' check adds more.
            Duplicate_Count = Data.Length - Item.Length

            ' An empty array has an upper bound of -1, so this branch runs only when at least one
            ' line remains.
            If Item.GetUpperBound(0) >= 0 Then

                ' The maximum is the last index, so with 5 lines it is 4 and the bar is full when
                ' the last line is processed.
                pbarImport.Maximum = Item.GetUpperBound(0)
                pbarImport.Value = 0
                lblProgress.Text = "Importing Transactions..."
                Me.Refresh()

                Dim strTempFile As String

                strTempFile = ""

                Dim currStationName As String = ""

                For I = 0 To Item.GetUpperBound(0)

                    Me.pbarImport.Value = I
                    Me.Refresh()

                    strLine = Item(I)

                    'remove any CR/LF at end of string.
                    strLine = Trim_CRLF(strLine)

                    If strLine.Trim <> "" Then
                        ' Field 0 is the status, field 1 the user ID and field 2 the date and
                        ' time; for example "1,42,..." is a clock-in for user 42.
                        Data = strLine.Split(",")

                        rowNew = dtTrans.NewRow()

                        ' A missing field or a failed profile lookup marks the line invalid rather
                        ' than stopping the import.
                        Try
                            strUserID = Data(1)
                            dtPro = taPro.GetByUserID(strUserID)
                            If dtPro.Rows.Count = 0 Then
                                bInvalid = True
                            Else
                                drProfile = dtPro.Rows(0)
                                dblProfile = drProfile("idxProfile")
                                strUserID = drProfile("UserID")
                                ' Records the profile under its user ID so it is recalculated once
                                ' after the batch is saved; an ID outside 0 to 10000 raises here,
                                ' and the catch marks the line invalid.
                                dblProfilePtr(strUserID) = dblProfile
                            End If
                        Catch
                            bInvalid = True
                        End Try

                        With rowNew
                            ' Status 0 becomes a clock-out; 1 and every other value become a
                            ' clock-in.
                            Select Case Data(0)
                                Case 0
                                    .Item("Status") = TPStatus.ClockOut
                                Case 1
                                    .Item("Status") = TPStatus.ClockIn

                                Case Else
                                    .Item("Status") = TPStatus.ClockIn

                            End Select
                            iStatus = .Item("Status")

                            ' CalcAsTransDate starts as the raw time; FillTransRow may later snap
                            ' and round it.
                            If IsDate(Data(2)) Then
                                dtdDateTime = Data(2)
                                .Item("TransDate") = dtdDateTime
                                .Item("CalcAsTransDate") = dtdDateTime
                            Else
                                bInvalid = True
                            End If

                            If bInvalid = False Then
                                .Item("TransType") = TPTransTypeValue.PC
                                .Item("StationName") = ClockStns(Idx).Name
                                ' A station with a blank location takes the location from the
                                ' employee profile; otherwise the location is found by name, and a
                                ' new one is created under a fresh key when none matches.
                                If ClockStns(Idx).Location.Trim = "" Then
                                    .Item("ptrLocation") = drProfile("ptrLocation")
                                Else
                                    dtLoc = taLoc.GetDataByName(ClockStns(Idx).Location)
                                    If dtLoc.Rows.Count > 0 Then
                                        .Item("ptrLocation") = dtLoc.Rows(0).Item("idxLocation")
                                    Else
                                        dblLocation = TPGENPRIMARYKEY()
                                        taLoc.InsertLocation(dblLocation, ClockStns(Idx).Location, 2, False)
                                        .Item("ptrLocation") = dblLocation
                                    End If

                                End If
                                Dim intValue As Integer = 0
                                Try
                                    ' If the duplicate query fails, the count stays 0 and the line
                                    ' is treated as new.
                                    intValue = taTrans.GetDuplicateTransCount(dtdDateTime, iStatus, dblProfile)


                                Catch
                                End Try

                                'Check for duplicate....
                                If intValue = 0 Then
                                    ' FillTransRow reads the TransDate and Status set above, so it
                                    ' must run after them.
                                    FillTransRow(rowNew, drProfile)

                                    dtTrans.Rows.Add(rowNew)


                                    Valid_Count = Valid_Count + 1

                                Else

                                    Duplicate_Count = Duplicate_Count + 1

                                End If

                            Else
                                Invalid_Count = Invalid_Count + 1
                                ' The flag is cleared only here, after an invalid line is counted,
                                ' so the next line starts out valid.
                                bInvalid = False
                            End If

                        End With
                    Else

                    End If


                Next

                lblProgress.Text = "Updating Database..."
                Me.Refresh()

                ' Rows were only added to the in-memory table during the loop; this single update
                ' writes them all.
                taTrans.Update(dtTrans)

                lblProgress.Text = "Calculating Data..."
                Me.Refresh()

                'After the import, recalculate everyone.
                For C = 0 To 10000
                    If dblProfilePtr(C) <> -1 Then
                        tpCalcProfile(dblProfilePtr(C))
                    End If

                Next

                Dim strBackup As String

                'This has to go into the network location
                strBackup = tpDataPath.Root + "PC"
                ' Archiving happens only after the save and recalculation finish without an
                ' exception.
                ArchiveFile(F, strBackup)
                bTest = True

            Else

                ' A file with no lines left is deleted rather than archived.
                File.Delete(F)
                MsgBox("There were no transactions to import.", MsgBoxStyle.Information)

            End If


        Catch
            ' Any exception in the block lands here; rows may or may not have been saved,
            ' depending on where it was raised.
            MsgBox("Importing transactions failed!" & vbCrLf & vbCrLf & "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            bTest = False
        End Try
        Return bTest

    End Function

    ''' <summary>
    ''' Fills the remaining columns of a new transaction from the employee profile, the profile's
    ''' shift and the company rounding rules. The caller must have set TransDate, Status and
    ''' CalcAsTransDate first. The shift lookup takes Rows(0), so the profile's shift must exist.
    ''' </summary>
    Public Sub FillTransRow(ByRef rowTrans As DataRow, ByVal rowPro As DataRow)
        'Create all the blank values in the rows.
        Dim dblProfile As Double
        Dim drTemp As DataTable
        Dim rowShift As DataRow
        Dim dtmTransDate As Date
        Dim iAutoRound As Integer
        Dim iRoundInc As Integer
        Dim iStatus As Integer
        Dim taCompany As New alvovexDataTableAdapters.tblCompanyTableAdapter

        taCompany.Connection.ConnectionString = My.Settings("TPDataConnectionString")

        Dim taShift As New alvovexDataTableAdapters.tblShiftTableAdapter

        taShift.Connection.ConnectionString = My.Settings("TPDataConnectionString")

        With rowTrans
            .Item("idxTransaction") = TPGENPRIMARYKEY()
            .Item("Note") = ""
            .Item("ptrAccessUser") = 1
            .Item("ptrProfile") = rowPro.Item("idxProfile")
            .Item("ptrShift") = rowPro.Item("ptrShift")
            .Item("ptrCompany") = rowPro.Item("ptrCompany")
            .Item("ptrDepartment") = rowPro.Item("ptrDepartment")
            ' All total columns start as the Dash marker rather than zero.
            .Item("TransTotal") = TP_TotalValues.Dash
            .Item("DailyTotal") = TP_TotalValues.Dash
            .Item("WeekTotal") = TP_TotalValues.Dash
            .Item("RunningTotal") = TP_TotalValues.Dash
            .Item("AutoLunchValue") = TP_TotalValues.Dash
            .Item("OutTransTotal") = TP_TotalValues.Dash
            .Item("ModifiedDate") = Date.Now
            .Item("Inserted") = False
            .Item("DollarAmount") = 0
            .Item("TimeAmount") = 0
            dtmTransDate = .Item("TransDate")
            iStatus = .Item("Status")
            .Item("Snapped") = False

            drTemp = taShift.GetDataByIdx(rowPro.Item("ptrShift"))
            rowShift = drTemp.Rows(0)

            ' Snapping applies only when the profile enables it; it uses the shift row and
            ' replaces CalcAsTransDate.
            If rowPro.Item("SnapToEnable") Then
                .Item("CalcAsTransDate") = TPResolveSnapTo2(iStatus, dtmTransDate, .Item("Snapped"), rowShift)
            End If

            ' Despite its name, this variable holds the company key used for the rounding lookups.
            dblProfile = rowPro.Item("ptrCompany")

            iAutoRound = taCompany.GetRoundType(dblProfile)
            iRoundInc = taCompany.GetRoundingMinutes(dblProfile)

            ' Rounding works on the snapped time when snapping ran, otherwise on the raw
            ' transaction time.
            .Item("CalcAsTransDate") = TPRound(.Item("CalcAsTransDate"), iStatus, iAutoRound, iRoundInc)

            ' On-time status is judged from the raw TransDate, not the snapped or rounded time.
            ' The result goes into the shared tpOntime_Values.
            tpOntime_Values = TPResolveOnTime2(iStatus, .Item("TransDate"), rowShift)

            .Item("OnTimeStatus") = tpOntime_Values.OnTime_Value
            .Item("OnTimeAmount") = tpOntime_Values.OnTime_Amount

            .Item("OT1Total") = 0
            .Item("OT2Total") = 0
            .Item("OT3Total") = 0
            .Item("RegularTime") = 0
            .Item("RegularTotal") = 0

            .Item("OT1") = 0
            .Item("OT2") = 0
            .Item("OT3") = 0
            .Item("Deleted") = False
            .Item("Modified") = False
            .Item("ModifiedDate") = Now()
            .Item("LeaveUnSnapped") = False
            .Item("Ignore") = False

        End With
    End Sub

    Private Sub cmnuSendProfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuSendProfiles.Click
        Dim frmProfileList As New DiaPhoneProfileList

        frmProfileList.ShowDialog()

    End Sub

    Private Sub cmnuRightClick_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnuPhoneRightClick.Opening

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim dialogAbout As New DiaAbout
        dialogAbout.ShowDialog()
    End Sub

    Private Sub cmnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnDelete.Click
        Dim iaResp As Integer
        Dim strDirectory As String

        'Give the user the option to go ahead and delete the phone
        iaResp = MsgBox("Are you sure you want to remove this phone from the LanriLin?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        ' Database removal happens only when the phone's folder exists; an unknown type yields an
        ' empty path, so nothing is deleted.
        If iaResp = vbYes Then
            'Delete the clock from the database
            Select Case ClockStns(ClkIndex).Type
                Case "iPhone"
                    ' Each phone type has its own cloud folder, and iPhone and Android folders use
                    ' different name prefixes before the station number.
                    strDirectory = tpCloudPath.iPhonePath + "\iP" + ClockStns(ClkIndex).Number
                Case "Android"
                    strDirectory = tpCloudPath.aPhonePath + "\aP" + ClockStns(ClkIndex).Number
                Case "XBlue Android"
                    strDirectory = tpCloudPath.aXPhonePath + "\aP" + ClockStns(ClkIndex).Number
                Case "XBlue iPhone"
                    strDirectory = tpCloudPath.iXPhonePath + "\iP" + ClockStns(ClkIndex).Number
                Case Else
                    strDirectory = ""
            End Select

            If Directory.Exists(strDirectory) = True Then
                Directory.Delete(strDirectory, True)
                taPhone.DeletePhone(ClockStns(ClkIndex).Number)
                UpdateNetworkWithCloudiXPhones()

                'Get the iPhone data one more time
                GetClocksfromDatabase()
                DisplayClocks()
            End If



        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNoDevices.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLabelLearnCloud.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example/smartphone/iPhone.htm")
    End Sub

    ''' <summary>
    ''' Stores the current cloud root in the user registry after the dialog returns OK. It then
    ''' refreshes the cloud phones, removes orphaned ones and points the file watcher at the same
    ''' root.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim dlgCloud As New DiaCloudPathLocate(tpCloudPath.Root)
        Dim taRegistry As RegistryKey
        Dim strKey As String

        dlgCloud.ShowDialog()

        If dlgCloud.DialogResult = DialogResult.OK Then
            'Need to reset the registry as to the proper location.
            strKey = "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\"
            ' Opened writable because a value is set on it next.
            taRegistry = Registry.CurrentUser.OpenSubKey(strKey, True)

            taRegistry.SetValue("CloudPath", tpCloudPath.Root)
            taRegistry.Close()

            UpdateNetworkWithCloudiPhones()
            RemoveOrphanPhones()

            fswDropBox.Path = tpCloudPath.Root

        End If

    End Sub

    ''' <summary>
    ''' Reloads stations from the cloud on remote systems and from the database otherwise, then
    ''' redraws them.
    ''' </summary>
    Private Sub cmnuTapProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTapProperties.Click
        Dim dlgTap As New DiaTapSettings

        dlgTap.ShowDialog()
        If dlgTap.DialogResult = Windows.Forms.DialogResult.OK Then

            If tpSysInfo.Remote Then
                GetClocksFromCloud()
            Else
                GetClocksfromDatabase()
            End If
            DisplayClocks()
            dlgTap.Dispose()
        End If

    End Sub

    Private Sub cmnuTapRightClick_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnuTapRightClick.Opening
        ' Getting Tap transactions is offered only on non-remote systems and only for cloud
        ' stations.
        If tpSysInfo.Remote = False Then
            If ClockStns(ClkIndex).Cloud = True Then
                cmnuGetTapTrans.Visible = True
                LineGetTapTrans.Visible = True
            Else
                cmnuGetTapTrans.Visible = False
                LineGetTapTrans.Visible = False
            End If
        Else
            cmnuGetTapTrans.Visible = False
            LineGetTapTrans.Visible = False
        End If

    End Sub



    Private Sub picStn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStn1.Click

    End Sub

    Private Sub cmnuPhoneProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuPhoneProperties.Click
        Dim dlgPhone As New DiaPhoneSettings

        dlgPhone.ShowDialog()

        If dlgPhone.DialogResult = Windows.Forms.DialogResult.OK Then
            'reload the clock values
            If tpSysInfo.Remote Then
                GetClocksFromCloud()
            Else
                GetClocksfromDatabase()
            End If
            DisplayClocks()
        End If

    End Sub

    Private Sub cmnuDeleteTap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDeleteTap.Click
        Dim R As Integer
        Dim strPath As String
        Dim strPhone As String

        R = MsgBox("Are you sure you want to remove this Tap profile from the LanriLin?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If R = vbYes Then
            ' The numeric prefix is removed from the station number to form the folder name.
            strPhone = ClockStns(ClkIndex).Number.Replace("2880-", "")

            strPath = tpCloudPath.TapPath + "\tap" + strPhone

            ' The database record and cloud list are removed whether or not the folder exists;
            ' only the folder deletion depends on it.
            If Directory.Exists(strPath) Then
                Directory.Delete(strPath, True)
                taTap.DeleteTap(ClockStns(ClkIndex).Number)
                UpdateNetworkWithCloudTaps()

                GetClocksfromDatabase()
                DisplayClocks()

            Else
                'Just delete the phone from the list because it may have been created erroneously at one time.
                taTap.DeleteTap(ClockStns(ClkIndex).Number)
                UpdateNetworkWithCloudTaps()
                GetClocksfromDatabase()
                DisplayClocks()
            End If


        End If

    End Sub


    ''' <summary>
    ''' Resets the shared tallies, imports the Tap transaction file from the station's cloud folder,
    ''' refreshes the station list and reports the counts.
    ''' </summary>
    Private Sub cmnuGetTapTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuGetTapTrans.Click
        Dim strPath As String
        Dim strFile As String
        Dim strPhone As String

        Invalid_Count = 0
        Valid_Count = 0
        Duplicate_Count = 0

        ' Takes the six characters starting at index 5, so a number like "XXXX-123456" gives
        ' "123456"; shorter numbers raise.
        strPhone = ClockStns(ClkIndex).Number.Substring(5, 6)

        pnlProgress.Visible = True

        'Now to read the files from the cloud directory for the particular clock.
        'Get the files from the network cloud path 

        'Build the file name that we are looking for.
        strPath = tpCloudPath.TapPath + "\tap" + strPhone

        If Directory.Exists(strPath) = True Then
            'Look for a .CSV file in that directory.

            strFile = Path.Combine(strPath, "Trans-tap" + strPhone + ".csv")
            If File.Exists(strFile) Then
                tpReadTapDataFile(strFile, ClkIndex)
            End If

            strFile = Path.Combine(strPath, "Trans-tap" + strPhone)
            If File.Exists(strFile) Then
                tpReadTapDataFile(strFile, ClkIndex)
            End If

        End If

        UpdateNetworkWithCloudTaps()
        GetClocksfromDatabase()
        DisplayClocks()

        pnlProgress.Visible = False
        ' All three tallies at zero means nothing was read, so no summary is shown.
        If Invalid_Count = 0 And Valid_Count = 0 And Duplicate_Count = 0 Then
            MsgBox("There are no transactions to import.", MsgBoxStyle.Information)
        Else
            MsgBox("Transactions were imported successfully!" & vbCrLf & vbCrLf & "    " & Valid_Count & " imported transactions" & vbCrLf & Invalid_Count & " orphan transactions" & vbCrLf & Duplicate_Count & " duplicate transactions", MsgBoxStyle.Information)
        End If

    End Sub


    ''' <summary>
    ''' A remote system uploads the station's data files from the USB drive into its cloud folder.
    ''' Any other system imports those files from the cloud folder and then from the USB drive.
    ''' </summary>
    Private Sub cmnuGetExtremeTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuGetExtremeTrans.Click
        Dim strPath As String
        Dim strFiles() As String
        Dim strDir As String
        Dim strExtreme As String
        Dim strMovePath As String
        Dim strExtremes() As String
        Dim strDrive As String
        Dim i As Integer
        Dim j As Integer
        Dim strDest As String

        If tpSysInfo.Remote Then
            strExtreme = ClockStns(ClkIndex).Number.Replace("2830-", "")

            If CheckforExtremeDataOnUSBDrive(tpDriveLetter, strExtreme) > 0 Then

                strPath = tpCloudPath.ExtremePath + "\X" + strExtreme

                If Directory.Exists(strPath) = False Then
                    Directory.CreateDirectory(strPath)
                End If

                strDrive = tpDriveLetter
                strFiles = Directory.GetFiles(strDrive)

                For i = 0 To strFiles.GetUpperBound(0)
                    If IsExtremeDataFile(strFiles(i)) Then
                        strDest = Path.GetFileName(strFiles(i))
                        ' Both extensions are dropped and .CSV added, so "A.DAT" and "A.CSV" both
                        ' become "A.CSV"; the replacement is case-sensitive.
                        strDest = strDest.Replace(".DAT", "")
                        strDest = strDest.Replace(".CSV", "")
                        strDest = strPath + "\" + strDest + ".CSV"
                        ' An existing file of the same name is left in place and the USB file is
                        ' not moved.
                        If File.Exists(strDest) = False Then
                            File.Move(strFiles(i), strDest)
                        Else
                            MsgBox("The file: " + strDest + " already exists on the cloud." + vbCrLf + vbCrLf + "Import the data for this clock at the main location and try again.", MsgBoxStyle.Exclamation)
                        End If

                    End If
                Next
                MsgBox("The files were uploaded to the cloud successfully.", MsgBoxStyle.Information)

            Else
                'No extreme data so display a warning
                MsgBox("There are no transactions on this USB drive for this Extreme Clock.", MsgBoxStyle.Information)
            End If

        Else
            Invalid_Count = 0
            Valid_Count = 0
            Duplicate_Count = 0

            Dim I1 As Integer
            Dim I2 As Integer

            strExtreme = ClockStns(ClkIndex).Number.Replace("2830-", "")

            pnlProgress.Visible = True
            pnlProgress.BringToFront()

            'First look for the normal directory
            strPath = tpCloudPath.ExtremePath + "\X" + strExtreme

            ' Cloud files are imported before any USB files for the same clock.
            If Directory.Exists(strPath) Then
                strExtremes = Directory.GetDirectories(strPath)

                If Directory.Exists(strPath) Then
                    strFiles = Directory.GetFiles(strPath)
                    For I1 = 0 To strFiles.GetUpperBound(0)
                        If IsExtremeDataFile(strFiles(I1)) Then
                            tpReadExtremeDataFile(strFiles(I1), ClkIndex)
                        End If
                    Next
                End If
            End If

            'Now, see if data has come off a USB card for this clock and if so import.
            If CheckforExtremeDataOnUSBDrive(tpDriveLetter, strExtreme) > 0 Then
                strPath = tpDriveLetter
                strFiles = Directory.GetFiles(strPath)
                For I2 = 0 To strFiles.GetUpperBound(0)
                    If IsExtremeDataFile(strFiles(I2)) Then
                        tpReadExtremeDataFile(strFiles(I2), ClkIndex)
                    End If
                Next

            End If

            UpdateNetworkWithCloudExtremes()
            GetClocksfromDatabase()
            DisplayClocks()

            pnlProgress.Visible = False
            If Invalid_Count = 0 And Valid_Count = 0 And Duplicate_Count = 0 Then
                MsgBox("There are no transactions to import.", MsgBoxStyle.Information)
            Else
                MsgBox("Transactions were imported successfully!" & vbCrLf & vbCrLf & "    " & Valid_Count & " imported transactions" & vbCrLf & Invalid_Count & " orphan transactions" & vbCrLf & Duplicate_Count & " duplicate transactions", MsgBoxStyle.Information)
            End If

        End If

    End Sub

    Private Sub cmnuDeleteExtreme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDeleteExtreme.Click
        Dim iResult As Integer
        Dim strExtreme As String
        Dim strPath As String

        iResult = MsgBox("Are you sure you want to delete this Extreme from the LanriLin?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Deleted Clock")
        If iResult = vbYes Then
            strExtreme = ClockStns(ClkIndex).Number.Replace("2830-", "")
            strPath = tpCloudPath.ExtremePath + "\X" + strExtreme

            ' A non-remote system deletes the database record (errors ignored) and removes the
            ' cloud folder only when a cloud connection exists. A remote system only removes the
            ' folder and reloads from the cloud.
            If tpSysInfo.Remote = False Then
                'Delete from database, delete the user profiles
                Try
                    'All the user profiles will be removed from the user profile attached to the extreme
                    taExtreme.DeleteExtreme(ClockStns(ClkIndex).Number)
                Catch

                End Try

                If tpSysInfo.CloudConnection Then
                    'SINCE WE HAVE A CONNECTION, DELETE THE CLOUD SETUP...

                    'Delete the directory 
                    If Directory.Exists(strPath) Then
                        Directory.Delete(strPath, True)
                    End If

                    'Update the phone EXE on the cloud
                    UpdateNetworkWithCloudExtremes()

                End If
                GetClocksfromDatabase()
            Else
                If Directory.Exists(strPath) Then
                    Directory.Delete(strPath, True)
                End If
                GetClocksFromCloud()
            End If

            DisplayClocks()

        End If

    End Sub


    Private Sub cmnuSetDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuSetDateTime.Click
        Dim dlgSetDateTime As New DiaExtremeSetDateAndTime

        dlgSetDateTime.ShowDialog()

        ' The USB transfer steps are shown only when the date and time dialog returns OK.
        If dlgSetDateTime.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim dlgSteps As New DiaExtremeUSBTransferSteps

            dlgSteps.ShowDialog()
            dlgSteps.Dispose()

        End If

    End Sub

End Class
