' Imports phone clock-in data from cloud-synced folders for the selected clock station and saves
' it as transactions. The menu handler picks a folder layout from the station's Type. It passes
' profile or setup files to the profile routines first and transaction files to the reader
' functions second, so profiles exist before transaction lines look them up. The readers share the
' form-level Valid_Count, Invalid_Count and Duplicate_Count tallies, which the handler zeroes at
' the start and reports at the end. Processed files are archived under TPDataPath.Root + "Phone",
' and phone subfolders left empty are removed.
Imports System.IO

Imports ralbeRix.alvovexDataTableAdapters

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one import for the station at ClockStns(ClkIndex), so ClkIndex must already point at
    ''' the selected station.
    ''' </summary>
    Private Sub cmnuImportData_Click(sender As Object, e As EventArgs) Handles cmnuImportData.Click

        ' The three tallies are form-wide and the readers add to them across every file in this
        ' run, so they must start at zero here for the final summary to cover only this import.
        Invalid_Count = 0
        Valid_Count = 0
        Duplicate_Count = 0

        Dim Ext As String = ""
        Dim Dirs() As String

        Dim SearchString As String = ""

        pnlProgress.Visible = True

        ' A Type other than these four strings imports nothing and leaves the counters at zero, so
        ' the summary says there is nothing to import.
        Select Case ClockStns(ClkIndex).Type
            Case "iPhone"
                ' Each iPhone station has its own folder, e.g. Number "7" gives iPhonePath\iP7; a
                ' missing folder yields an empty list, so the loop below does nothing.
                Dim PhoneFolder As String = tpCloudPath.iPhonePath + "\iP" + ClockStns(ClkIndex).Number

                Dirs = If(Directory.Exists(PhoneFolder), Directory.GetDirectories(PhoneFolder), New String() {})

                Dim Files() As String

                ' Within each subfolder, SETUP files are read in a first pass so any missing
                ' profiles can be created before the second pass looks up user IDs in the
                ' transaction files.
                For D = 0 To Dirs.GetUpperBound(0)
                    Files = Directory.GetFiles(Dirs(D))
                    For F = 0 To Files.GetUpperBound(0)
                        If Files(F).Contains("SETUP") Then
                            tpReadiPhoneSetupFile(Files(F))
                        End If
                    Next

                    For F = 0 To Files.GetUpperBound(0)
                        If Not Files(F).Contains("SETUP") Then
                            tpReadiPhoneDataFile(Files(F), ClkIndex)
                        End If
                    Next

                    ' The folder is listed again because the readers move processed files into the
                    ' archive; the subfolder is deleted only when nothing is left, since a
                    ' non-recursive Directory.Delete fails on a non-empty folder.
                    Files = Directory.GetFiles(Dirs(D))

                    If Files.GetUpperBound(0) < 0 Then
                        Directory.Delete(Dirs(D))
                    End If
                Next


                UpdateNetworkWithCloudiPhones()

            Case "Android"
                ' Android stations use a flat folder of files rather than subfolders, so Dirs
                ' holds file paths in this branch.
                Dim PhoneFolder As String = tpCloudPath.aPhonePath + "\aP" + ClockStns(ClkIndex).Number
                Dim iPath As String = PhoneFolder
                Dirs = If(Directory.Exists(PhoneFolder), Directory.GetFiles(PhoneFolder), New String() {})

                Dim Fn As String

                ' First pass: a CSV whose name lacks "Trans-aP" is treated as a per-user profile
                ' file named by user ID, e.g. "12.csv" gives Fn "12" and a profile lookup for user
                ' 12.
                For F = 0 To Dirs.GetUpperBound(0)

                    Fn = Path.GetFileName(Dirs(F))

                    ' Contains is case-sensitive, and any file whose name includes one of these
                    ' fragments is skipped in both passes.
                    If Not Fn.Contains("SETUP") And Not Fn.Contains("Location.txt") And Not Fn.Contains("name.txt") And Not Fn.Contains("Profiles.txt") Then
                        Dim TA As New tblProfileTableAdapter

                        Ext = Path.GetExtension(Fn)
                        ' Replace removes every occurrence of the extension text from the name,
                        ' not only the trailing one.
                        If Ext <> "" Then Fn = Fn.Replace(Ext, "")

                        ' The extension is compared in upper case, so ".csv" and ".CSV" both
                        ' match.
                        Ext = Ext.ToUpper
                        If Ext = ".CSV" And Not Fn.Contains("Trans-aP") Then
                            Dim USrc As DataTable = TA.GetByUserID(Fn)
                            If USrc.Rows.Count = 0 Then
                                ' The progress panel is hidden while the question and the profile
                                ' dialog are open and shown again afterwards, whatever the answer.
                                pnlProgress.Visible = False
                                Me.Refresh()

                                Dim aUr As tpRemoteUser_Rec

                                ' aUr is filled from the phone's profile file so the prompt can
                                ' show its display name and zero-padded ID; for example, 12 is
                                ' shown as 0012.
                                tpGetUserPhoneRecordByUserID(Dirs(F), aUr)


                                Dim Res As Integer = MsgBox("The profile: " + vbCrLf + vbCrLf + _
                                                            "Profile Name: " + aUr.DisplayName + vbCrLf + _
                                                            "User ID:  " + aUr.UserID.ToString.PadLeft(4, "0") + vbCrLf + vbCrLf + _
                                                            "is set up in the phone but not in ZalvaRex Central." + vbCrLf + vbCrLf + _
                                                            "Do you want to add this profile to ZalvaRex Central?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

                                If Res = vbYes Then
                                    ' UserID and NameDisplay are form-level values, set just
                                    ' before FrmProfile opens modally.
                                    UserID = aUr.UserID
                                    NameDisplay = aUr.DisplayName

                                    Dim FProfile As New FrmProfile
                                    FProfile.ShowDialog()

                                    ' The profile file is copied, not moved, so the original stays
                                    ' in the phone folder.
                                    Fn = Path.GetFileName(Dirs(F))
                                    Fn = Path.Combine(tpCloudPath.Root, Fn)

                                    ' A file of that name already in the cloud root is kept.
                                    If Not File.Exists(Fn) Then File.Copy(Dirs(F), Fn)

                                End If

                                pnlProgress.Visible = True
                                Me.Refresh()
                            End If
                        End If
                    End If

                Next


                ' Second pass: only CSV files with "Trans-aP" in the name are read as
                ' transactions, and this pass runs after the profile pass so newly added profiles
                ' can match.
                For F = 0 To Dirs.GetUpperBound(0)

                    Fn = Path.GetFileName(Dirs(F))

                    If Not Fn.Contains("SETUP") And Not Fn.Contains("Location.txt") And Not Fn.Contains("name.txt") And Not Fn.Contains("Profiles.txt") Then
                        Ext = Path.GetExtension(Fn)
                        If Ext <> "" Then Fn = Fn.Replace(Ext, "")

                        Ext = Ext.ToUpper
                        If Ext = ".CSV" And Fn.Contains("Trans-aP") Then
                            tpReadaPhoneDataFile(Dirs(F), ClkIndex)
                        End If
                    End If
                Next

                UpdateNetworkWithCloudaPhones()

            Case "XBlue Android"


                ' XBlue Android stations use the aXPhonePath tree with the "aP" prefix and one
                ' subfolder per device batch.
                Dim PhoneFolder As String = tpCloudPath.aXPhonePath + "\aP" + ClockStns(ClkIndex).Number

                Dirs = If(Directory.Exists(PhoneFolder), Directory.GetDirectories(PhoneFolder), New String() {})

                Dim Files() As String

                For D = 0 To Dirs.GetUpperBound(0)
                    Files = Directory.GetFiles(Dirs(D))
                    ' Profiles files update local profiles and Settings files are archived; a name
                    ' containing both words goes through both branches.
                    For F = 0 To Files.GetUpperBound(0)
                        If Files(F).Contains("Profiles") Then
                            tpUpdateLocalProfilesFromCloud(Files(F), ClkIndex)
                        End If
                        If Files(F).Contains("Settings") Then

                            Dim SFile As String = TPDataPath.Root + "Phone"
                            ArchiveFile(Files(F), SFile)

                        End If

                    Next

                    ' The folder is listed again because ArchiveFile has moved the Settings files
                    ' away; every remaining file not named Settings or Profiles is read as
                    ' transactions.
                    Files = Directory.GetFiles(Dirs(D))

                    For F = 0 To Files.GetUpperBound(0)
                        If Not Files(F).Contains("Settings") And Not Files(F).Contains("Profiles") Then
                            tpReadaXPhoneDataFile(Files(F), ClkIndex)
                        End If
                    Next

                    Files = Directory.GetFiles(Dirs(D))

                    ' A subfolder left empty is deleted, as in the iPhone branch.
                    If Files.GetUpperBound(0) < 0 Then
                        Directory.Delete(Dirs(D))
                    End If

                Next


                UpdateNetworkWithCloudaXPhones()

            Case "XBlue iPhone"
                ' XBlue iPhone stations follow the same three steps as XBlue Android, using the
                ' iXPhonePath tree and their own reader.
                Dim PhoneFolder As String = tpCloudPath.iXPhonePath + "\iP" + ClockStns(ClkIndex).Number

                Dirs = If(Directory.Exists(PhoneFolder), Directory.GetDirectories(PhoneFolder), New String() {})

                Dim Files() As String

                For D = 0 To Dirs.GetUpperBound(0)
                    Files = Directory.GetFiles(Dirs(D))
                    For F = 0 To Files.GetUpperBound(0)
                        If Files(F).Contains("Profiles") Then
                            tpUpdateLocalProfilesFromCloud(Files(F), ClkIndex)
                        End If
                        If Files(F).Contains("Settings") Then

                            Dim SFile As String = TPDataPath.Root + "Phone"
                            ArchiveFile(Files(F), SFile)

                        End If

                    Next

                    Files = Directory.GetFiles(Dirs(D))

                    For F = 0 To Files.GetUpperBound(0)
                        If Not Files(F).Contains("Settings") And Not Files(F).Contains("Profiles") Then
                            tpReadiXPhoneDataFile(Files(F), ClkIndex)
                        End If
                    Next

                    Files = Directory.GetFiles(Dirs(D))

                    If Files.GetUpperBound(0) < 0 Then
                        Directory.Delete(Dirs(D))
                    End If

                Next

                UpdateNetworkWithCloudiXPhones()

        End Select


        ' The clock list is reloaded from the database and redrawn after the station-specific
        ' network update.
        GetClocksfromDatabase()
        DisplayClocks()
        pnlProgress.Visible = False

        ' All three tallies at zero means no line produced a row of any kind, even if files were
        ' found and archived.
        If Invalid_Count = 0 And Valid_Count = 0 And Duplicate_Count = 0 Then
            MsgBox("There are no transactions to import.", MsgBoxStyle.Information)
        Else
            MsgBox("Transactions were imported successfully!" + vbCrLf + vbCrLf + _
                   "    " + Valid_Count.ToString + " imported transactions" + vbCrLf + _
                   Invalid_Count.ToString + " orphan transactions" + vbCrLf + _
                   Duplicate_Count.ToString + " duplicate transactions", MsgBoxStyle.Information)
        End If

    End Sub
    ''' <summary>
    ''' Reads a phone setup file of comma-separated lines, offers to create each profile whose user
    ''' ID is unknown, then moves the file into the archive; it returns True whenever it completes.
    ''' </summary>
    Public Function tpReadiPhoneSetupFile(ByVal F As String) As Boolean
        Dim res As Boolean = True
        Dim Ps As tblProfileTableAdapter = New tblProfileTableAdapter
        Dim Fin() As String
        Dim USrc As DataTable
        Dim atR() As String

        Dim pPath As String
        Dim Fn As String

        Fin = File.ReadAllLines(F)

        If Fin.GetUpperBound(0) >= 0 Then

            lblProgress.Text = "Import profile setup..."
            ' Maximum is the last line index, so the bar is full when M reaches the final line.
            pbarImport.Maximum = Fin.GetUpperBound(0)
            pbarImport.Minimum = 0
            pbarImport.Value = 0

            For M = 0 To Fin.GetUpperBound(0)
                pbarImport.Value = M
                ' DoEvents keeps the form repainting during long files, but it also lets other UI
                ' events run in the middle of the import.
                Application.DoEvents()

                Dim tokens As String() = Fin(M).Split(",")

                ' Lines whose first field is not numeric, such as headers, are skipped.
                If IsNumeric(tokens(0)) Then
                    Dim profileUserID As Integer = Val(tokens(0))
                    USrc = Ps.GetByUserID(profileUserID)

                    If USrc.Rows.Count = 0 Then

                        ' A line with only an ID gets an empty name, so tokens(1) exists below.
                        If tokens.GetUpperBound(0) < 1 Then tokens = New String() {tokens(0), ""}
                        ' With three or more fields, the second and third are joined, e.g.
                        ' "12,Smith,Ann" gives the name "Smith, Ann" and the ID shown as "0012";
                        ' fields after the third are ignored.
                        If tokens.GetUpperBound(0) >= 2 Then
                            tokens(1) = tokens(1).Trim + ", " + tokens(2).Trim
                        End If

                        Dim R As Integer = MsgBox("The profile: " + vbCrLf + vbCrLf + _
                                                  "Profile Name: " + tokens(1) + vbCrLf + _
                                                  "User ID:  " + tokens(0).PadLeft(4, "0") + vbCrLf + vbCrLf + _
                                                  "is set up in the phone but not in ZalvaRex Central." + vbCrLf + vbCrLf + _
                                                  "Do you want to add this profile to ZalvaRex Central?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

                        If R = vbYes Then
                            UserID = tokens(0)
                            NameDisplay = tokens(1)

                            Dim FProfile As New FrmProfile
                            FProfile.ShowDialog()
                        End If
                    End If
                End If
            Next
        End If

        ' The destination is TPDataPath.Root + "Phone\Archive\" plus the name of the file's parent
        ' folder, and each level is created if missing; Root is joined without adding a separator.
        pPath = TPDataPath.Root + "Phone"
        If Not Directory.Exists(pPath) Then
            Directory.CreateDirectory(pPath)
        End If

        pPath += "\Archive"
        If Not Directory.Exists(pPath) Then
            Directory.CreateDirectory(pPath)
        End If

        Fn = Path.GetDirectoryName(F)
        Fn = Path.GetFileName(Fn)

        pPath += "\" + Fn

        If Not Directory.Exists(pPath) Then
            Directory.CreateDirectory(pPath)
        End If

        Fn = Path.GetFileName(F)

        ' An earlier archived file with the same name is replaced.
        If File.Exists(pPath + "\" + Fn) Then
            File.Delete(pPath + "\" + Fn)
        End If

        Try

            ' If the move fails, the error is ignored and the file stays in place, so the caller
            ' will not delete its folder and the file is read again on the next import.
            File.Move(F, pPath + "\" + Fn)
        Catch
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Reads one iPhone transaction file for the station at idx, appends new rows to the
    ''' transactions table, recalculates every profile it touched and archives the file; it returns
    ''' False only when an exception reaches the outer Catch.
    ''' </summary>
    Public Function tpReadiPhoneDataFile(ByVal F As String, idx As Integer) As Boolean

        Dim tblTrans As DataTable
        Dim pT As New tblTransactionsTableAdapter
        Dim tProfile As DataTable
        Dim pF As New tblProfileTableAdapter
        Dim pC As New tblCompanyTableAdapter
        Dim Fin() As String
        Dim atR() As String
        Dim Str As String
        Dim FirstTime As Boolean = False
        Dim I As Integer
        Dim grec As alvovexData.tblCompanyRow
        Dim Ocurr(10000) As Double
        ' Snapshot of the shared tallies; the Catch restores them, so rows counted from this file
        ' before a failure are not reported.
        Dim vCnt As Integer = Valid_Count, iCnt As Integer = Invalid_Count, dCnt As Integer = Duplicate_Count
        Dim Invalid_Date As Boolean
        Dim topWeek As Date
        Dim aCr As DataRow
        Dim TDate As DateTime
        Dim pOK As Boolean

        Dim idxProfile As Double


        pT.Connection.ConnectionString() = My.Settings.Item("TPDataConnectionString")
        ' GetData loads the transactions table so all new rows can be added to it and saved with
        ' one Update.
        tblTrans = pT.GetData

        pF.Connection.ConnectionString() = My.Settings.Item("TPDataConnectionString")

        pC.Connection.ConnectionString() = My.Settings.Item("TPDataConnectionString")

        Dim temp_idx As Integer
        Try
            ' Ocurr maps user ID to profile index, with -1 meaning untouched; it covers IDs 0 to
            ' 10000 only, and a larger ID raises an exception that ends in the Catch.
            For I = 0 To 10000
                Ocurr(I) = -1
            Next

            pOK = True

            Fin = File.ReadAllLines(F)


            If Fin.GetUpperBound(0) >= 0 Then
                pbarImport.Maximum = Fin.GetUpperBound(0)
                pbarImport.Value = 0

                lblProgress.Text = "Importing Transactions..."

                Str = ""
                Dim ProfileIDX As Integer
                Dim l As String = ""

                If Fin.GetUpperBound(0) < 0 Then
                    Return pOK
                End If

                Dim tSt As String
                Dim aFn As String

                For M = 0 To Fin.GetUpperBound(0)
                    pbarImport.Value = M
                    Application.DoEvents()

                    tSt = Fin(M)

                    tSt = Trim_CRLF(tSt)

                    atR = tSt.Split(",")

                    Dim IsXBlue As Integer = 0

                    ' More than seven fields marks the XBlue layout, which moves the date one
                    ' column right; for example, 8 fields give an upper bound of 7, so IsXBlue is
                    ' 1 and the date is read from atR(4).
                    If atR.GetUpperBound(0) > 6 Then
                        IsXBlue = 1
                    End If

                    Dim aRow As DataRow = tblTrans.NewRow


                    With aRow


                        ' Any first field other than "OUT" is stored as a clock-in.
                        Select Case (atR(0))
                            Case "OUT"
                                .Item("Status") = TPStatus.ClockOut
                                .Item("TransType") = TPTransTypeValue.CellPhone

                            Case "IN"
                                .Item("Status") = TPStatus.ClockIn
                                .Item("TransType") = TPTransTypeValue.CellPhone

                            Case Else
                                .Item("Status") = TPStatus.ClockIn
                                .Item("TransType") = TPTransTypeValue.CellPhone
                        End Select


                        ' The status is kept as an Integer for the duplicate query.
                        temp_idx = CInt(.Item("Status"))

                        If IsDate(atR(3 + IsXBlue)) Then
                            TDate = CDate(atR(3 + IsXBlue))
                            .Item("TransDate") = TDate
                            .Item("CalcAsTransDate") = TDate
                        Else
                            ' Invalid_Date marks the line for rejection for any reason: a bad date
                            ' here, or a non-numeric or unknown user ID below.
                            Invalid_Date = True
                        End If

                        If IsNumeric(atR(1)) Then
                            tProfile = pF.GetByUserID(CInt(atR(1)))
                            If tProfile.Rows.Count = 0 Then
                                Invalid_Date = True
                            Else
                                aCr = tProfile.Rows.Item(0)

                                idxProfile = aCr.Item("idxProfile")
                                .Item("ptrLocation") = aCr.Item("ptrLocation")
                                ' Each profile found is recorded once by user ID, whether or not
                                ' its row is imported, so repeated lines for one user lead to a
                                ' single recalculation.
                                Ocurr(CInt(atR(1))) = CDbl(idxProfile)
                            End If

                        Else
                            Invalid_Date = True
                        End If


                        .Item("StationName") = ClockStns(idx).Name

                        If Not Invalid_Date Then

                            Dim DTAble As Integer = 0
                            ' If the duplicate query throws, DTAble stays 0 and the row is treated
                            ' as new.
                            Try

                                'Check for Duplicate in Database
                                DTAble = pT.GetDuplicateTransCount(TDate, temp_idx, idxProfile)

                            Catch

                            End Try

                            If DTAble = 0 Then
                                FillTransRow(aRow, aCr)
                                tblTrans.Rows.Add(aRow)
                                Valid_Count += 1
                            Else
                                Duplicate_Count += 1
                            End If

                        Else
                            Invalid_Count += 1
                            ' The flag is cleared after counting so the next line starts fresh; on
                            ' the accepted path it is already False.
                            Invalid_Date = False
                        End If


                    End With
                Next

                ' All accepted rows are saved in one Update; the tallies are snapshotted again
                ' afterwards, so a later failure keeps the counts of rows already saved.
                pT.Update(tblTrans)
                vCnt = Valid_Count : iCnt = Invalid_Count : dCnt = Duplicate_Count

                'Repair Index
                For I = 0 To 10000
                    ' Recalculation runs after the save, once for each profile recorded in Ocurr.
                    If Not Ocurr(I) = -1 Then
                        tpCalcProfile(Ocurr(I))
                    End If
                Next

                aFn = TPDataPath.Root + "Phone"
                ArchiveFile(F, aFn)

                pOK = True

            Else
                ' An empty file is archived without touching the database.
                ArchiveFile(F, TPDataPath.Root + "Phone")
            End If
        Catch
            ' Any exception from reading, parsing, saving or recalculating ends here, and the file
            ' is then not archived by this method.
            MsgBox("Importing transactions failed!" + vbCrLf + vbCrLf + "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            pOK = False
            Valid_Count = vCnt : Invalid_Count = iCnt : Duplicate_Count = dCnt
        End Try

        Return pOK

    End Function

    ''' <summary>
    ''' Works like the iPhone reader, but for Android transaction files: the user ID is in field 2
    ''' and the date in field 3, with no XBlue shift.
    ''' </summary>
    Public Function tpReadaPhoneDataFile(ByVal F As String, idx As Integer) As Boolean

        Dim tblTrans As DataTable
        Dim pT As New tblTransactionsTableAdapter
        Dim tProfile As DataTable
        Dim pF As New tblProfileTableAdapter
        Dim pC As New tblCompanyTableAdapter
        Dim Fin() As String
        Dim atR() As String
        Dim Str As String
        Dim FirstTime As Boolean = False
        Dim I As Integer
        Dim grec As alvovexData.tblCompanyRow
        Dim Ocurr(10000) As Double
        Dim vCnt As Integer = Valid_Count, iCnt As Integer = Invalid_Count, dCnt As Integer = Duplicate_Count
        Dim Invalid_Date As Boolean
        Dim topWeek As Date
        Dim aCr As DataRow
        Dim TDate As DateTime
        Dim pOK As Boolean

        Dim idxProfile As Double


        pT.Connection.ConnectionString() = My.Settings.Item("TPDataConnectionString")
        tblTrans = pT.GetData

        pF.Connection.ConnectionString() = My.Settings.Item("TPDataConnectionString")

        pC.Connection.ConnectionString() = My.Settings.Item("TPDataConnectionString")

        Dim temp_idx As Integer
        Try
            For I = 0 To 10000
                Ocurr(I) = -1
            Next

            pOK = True

            Fin = File.ReadAllLines(F)


            If Fin.GetUpperBound(0) >= 0 Then
                pbarImport.Maximum = Fin.GetUpperBound(0)
                pbarImport.Value = 0

                lblProgress.Text = "Importing Transactions..."

                Str = ""
                Dim ProfileIDX As Integer
                Dim l As String = ""

                If Fin.GetUpperBound(0) < 0 Then
                    Return pOK
                End If

                Dim tSt As String
                Dim aFn As String

                For M = 0 To Fin.GetUpperBound(0)
                    pbarImport.Value = M
                    Application.DoEvents()

                    tSt = Fin(M)

                    tSt = Trim_CRLF(tSt)

                    atR = tSt.Split(",")

                    Dim aRow As DataRow = tblTrans.NewRow


                    With aRow


                        Select Case (atR(0))
                            ' Numeric status codes are accepted alongside the words: "0" is
                            ' clock-out and "1" is clock-in, and anything else defaults to
                            ' clock-in.
                            Case "OUT", "0"
                                .Item("Status") = TPStatus.ClockOut
                                .Item("TransType") = TPTransTypeValue.CellPhone

                            Case "IN", "1"
                                .Item("Status") = TPStatus.ClockIn
                                .Item("TransType") = TPTransTypeValue.CellPhone

                            Case Else
                                .Item("Status") = TPStatus.ClockIn
                                .Item("TransType") = TPTransTypeValue.CellPhone
                        End Select


                        temp_idx = CInt(.Item("Status"))

                        If IsDate(atR(3)) Then
                            TDate = CDate(atR(3))
                            .Item("TransDate") = TDate
                            .Item("CalcAsTransDate") = TDate
                        Else
                            Invalid_Date = True
                        End If

                        ' Field 2 is the user ID in this layout, unlike field 1 in the iPhone
                        ' layout; for example, a line "IN,a,12,..." looks up user 12.
                        If IsNumeric(atR(2)) Then
                            tProfile = pF.GetByUserID(CInt(atR(2)))
                            If tProfile.Rows.Count = 0 Then
                                Invalid_Date = True
                            Else
                                aCr = tProfile.Rows.Item(0)

                                idxProfile = aCr.Item("idxProfile")
                                .Item("ptrLocation") = aCr.Item("ptrLocation")
                                ' Records the profile for one recalculation after the save, with
                                ' the same 0 to 10000 user ID range as the iPhone reader.
                                Ocurr(CInt(atR(2))) = CDbl(idxProfile)
                            End If

                        Else
                            Invalid_Date = True
                        End If


                        .Item("StationName") = ClockStns(idx).Name

                        If Not Invalid_Date Then

                            Dim DTAble As Integer = 0
                            ' A failing duplicate query leaves DTAble at 0, so the row is
                            ' imported.
                            Try

                                'Check for Duplicate in Database
                                DTAble = pT.GetDuplicateTransCount(TDate, temp_idx, idxProfile)

                            Catch

                            End Try

                            If DTAble = 0 Then
                                FillTransRow(aRow, aCr)
                                tblTrans.Rows.Add(aRow)
                                Valid_Count += 1
                            Else
                                Duplicate_Count += 1
                            End If

                        Else
                            Invalid_Count += 1
                            Invalid_Date = False
                        End If


                    End With

                Next

                ' Saves every accepted row at once; the tallies are snapshotted again so later
                ' failures do not undo counts for saved rows.
                pT.Update(tblTrans)
                vCnt = Valid_Count : iCnt = Invalid_Count : dCnt = Duplicate_Count


                'Repair Index
                For I = 0 To 10000
                    If Not Ocurr(I) = -1 Then
                        tpCalcProfile(Ocurr(I))
                    End If
                Next

                aFn = TPDataPath.Root + "Phone"
                ArchiveFile(F, aFn)

                pOK = True

            Else
                ArchiveFile(F, TPDataPath.Root + "Phone")
            End If
        Catch
            ' The tallies go back to their last snapshot, and the file is left for the next
            ' attempt unless it had already been archived.
            MsgBox("Importing transactions failed!" + vbCrLf + vbCrLf + "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            pOK = False
            Valid_Count = vCnt : Invalid_Count = iCnt : Duplicate_Count = dCnt
        End Try

        Return pOK

    End Function

End Class
