' Lets the user choose which cloud users are sent to one phone clock station, the one at
' ClockStns(ClkIndex). Load adds a grid row for each numeric-named CSV under tpCloudPath.Root. A
' per-type loader then reads the station folder's profile file, whose first line "PROFILES: All",
' "Custom" or "Location" decides which rows are ticked. The three check boxes act as exclusive
' modes through their CheckedChanged handlers. The shared Location field, read from Location.txt
' by the loaders, must be set before chkLocation is ticked. On OK a per-type setup routine writes
' the ticked rows back to the station folder, with a mode header taken from the check boxes.
Imports System.IO
Imports System.Threading

Public Class DiaPhoneProfileList
    ''' <summary>
    ''' Location name from the first line of the station's Location.txt, set by the Get*Profiles
    ''' loaders. Both the Location mode in Load and chkLocation_CheckedChanged filter rows against
    ''' it, so it stays empty until a loader has run.
    ''' </summary>
    Private Location As String = ""

    Private Sub DiaPhoneProfileList_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim fx As String = ""
        Dim tpUser As tpRemoteUser_Rec = New tpRemoteUser_Rec
        Dim i As Integer
        Dim ph() As String

        ph = Directory.GetFiles(tpCloudPath.Root, "*.CSV")

        For i = 0 To ph.GetUpperBound(0)
            Dim pt As String = Path.GetFileName(ph(i))
            ' Only names whose stem is numeric once an upper-case ".CSV" is removed become rows.
            ' For example, "12.CSV" gives "12", which is padded to "0012" so it matches the
            ' four-digit IDs used by every later lookup.
            pt = pt.Replace(".CSV", "")
            If IsNumeric(pt) Then
                fx = pt.PadLeft(4, "0"c)
                tpGetUserCloudRecordByUserID(fx, tpUser)
                ' The lookup fills tpUser, which the new row then reads. The leading False leaves
                ' every row unticked until a loader applies the saved mode.
                dgvUsers.Rows.Add(False, fx, tpUser.DisplayName, tpUser.LocationName, tpUser.CompanyName, tpUser.DeptName, tpUser.ShiftName)
            End If
        Next i

        Dim FileN As String = ""
        ' Each station type has its own folder root and a prefix, iP or aP, followed by the
        ' station number. OK_Button_Click builds the same path, so saving writes to the folder the
        ' loader read from.
        Select Case ClockStns(ClkIndex).Type
            Case "iPhone"
                FileN = tpCloudPath.iPhonePath
                FileN = Path.Combine(FileN, "iP" & ClockStns(ClkIndex).Number)
                Call GetiPhoneProfiles(FileN)
            Case "Android"
                FileN = tpCloudPath.aPhonePath
                FileN = Path.Combine(FileN, "aP" & ClockStns(ClkIndex).Number)
            Case "XBlue Android"
                FileN = tpCloudPath.aXPhonePath
                FileN = Path.Combine(FileN, "aP" & ClockStns(ClkIndex).Number)
                Call GetaXPhoneProfiles(FileN)
            Case "XBlue iPhone"
                FileN = tpCloudPath.iXPhonePath
                FileN = Path.Combine(FileN, "iP" & ClockStns(ClkIndex).Number)
                Call GetiXPhoneProfiles(FileN)
        End Select

    End Sub
    ''' <summary>
    ''' Reads Profiles.csv from the XBlue Android folder. Its first line is the mode header and the
    ''' lines after it are the comma-separated user records written by SetupaXPhoneProfiles.
    ''' </summary>
    Public Sub GetaXPhoneProfiles(FN As String)

        Dim flN As String
        Dim Reg() As String = Nothing

        If Directory.Exists(FN) Then
            flN = Path.Combine(FN, "Profiles.csv")
            If File.Exists(flN) Then Reg = File.ReadAllLines(flN)
        End If

        Dim PMenu As String = "All"
        ' A missing folder or file leaves Reg as Nothing, and an empty file leaves PMenu at its
        ' default, so both cases fall back to All. A header of "PROFILES: Custom" trims down to
        ' "Custom".
        If IsNothing(Reg) Then
            PMenu = "All"
        ElseIf Reg.Length > 0 Then
            PMenu = Reg(0).Trim
            PMenu = PMenu.Replace("PROFILES:", "")
            PMenu = PMenu.Trim
        End If

        Dim lN As String
        lN = Path.Combine(FN, "Location.txt")
        ' A missing Location.txt is seeded with the station's location plus a second line "False".
        ' Only the first line is read back.
        If Not File.Exists(lN) Then File.WriteAllText(lN, ClockStns(ClkIndex).Location & vbCrLf & "False")

        Dim Loc() As String = File.ReadAllLines(lN)
        Location = Loc(0)
        chkLocation.Text = "Location: " & Location

        ' Location must be assigned before chkLocation is ticked, because ticking it runs
        ' chkLocation_CheckedChanged, which filters by this field. Ticking chkSelectAll likewise
        ' runs CheckAll through its handler.
        Select Case PMenu
            Case "Location"
                chkLocation.Checked = True
                Call CheckByLocation(Location)
            Case "Custom"
                ' Both XBlue setup routines write the same record layout, so CheckCustomiXPhone
                ' parses the Custom lines for this type too.
                Call CheckCustomiXPhone(Reg)
            Case Else
                chkSelectAll.Checked = True
                Call CheckAll()
        End Select
    End Sub

    ''' <summary>
    ''' Same steps as GetaXPhoneProfiles, applied to the XBlue iPhone folder.
    ''' </summary>
    Public Sub GetiXPhoneProfiles(FN As String)

        Dim flN As String
        Dim Reg() As String = Nothing

        If Directory.Exists(FN) Then
            flN = Path.Combine(FN, "Profiles.csv")
            If File.Exists(flN) Then Reg = File.ReadAllLines(flN)
        End If

        Dim PMenu As String = "All"
        If IsNothing(Reg) Then
            PMenu = "All"
        ElseIf Reg.Length > 0 Then
            PMenu = Reg(0).Trim
            PMenu = PMenu.Replace("PROFILES:", "")
            PMenu = PMenu.Trim
        End If

        Dim lN As String
        lN = Path.Combine(FN, "Location.txt")
        If Not File.Exists(lN) Then File.WriteAllText(lN, ClockStns(ClkIndex).Location & vbCrLf & "False")

        Dim Loc() As String = File.ReadAllLines(lN)
        Location = Loc(0)
        chkLocation.Text = "Location: " & Location

        Select Case PMenu
            Case "Location"
                chkLocation.Checked = True
                Call CheckByLocation(Location)
            Case "Custom"
                Call CheckCustomiXPhone(Reg)
            Case Else
                chkSelectAll.Checked = True
                Call CheckAll()
        End Select
    End Sub

    ''' <summary>
    ''' The iPhone variant reads Profiles.txt, which holds one padded user ID per line after the
    ''' header. Location.txt is created in FN if it is missing.
    ''' </summary>
    Public Sub GetiPhoneProfiles(FN As String)

        Dim flN As String
        Dim Reg() As String = Nothing

        If Directory.Exists(FN) Then
            flN = Path.Combine(FN, "Profiles.txt")
            If File.Exists(flN) Then Reg = File.ReadAllLines(flN)
        End If

        Dim PMenu As String = "All"
        If IsNothing(Reg) Then
            PMenu = "All"
        ElseIf Reg.Length > 0 Then
            PMenu = Reg(0).Trim
            PMenu = PMenu.Replace("PROFILES:", "")
            PMenu = PMenu.Trim
        End If

        Dim lN As String
        lN = Path.Combine(FN, "Location.txt")
        If Not File.Exists(lN) Then File.WriteAllText(lN, ClockStns(ClkIndex).Location & vbCrLf & "False")
        Dim Loc() As String = File.ReadAllLines(lN)
        Location = Loc(0)
        chkLocation.Text = "Location: " & Location

        Select Case PMenu
            Case "Location"
                chkLocation.Checked = True
                Call CheckByLocation(Location)
            Case "Custom"
                ' Lines after the header in Profiles.txt are bare padded IDs, so CheckCustomiPhone
                ' matches each line whole instead of splitting it.
                Call CheckCustomiPhone(Reg)
            Case Else
                chkSelectAll.Checked = True
                Call CheckAll()
        End Select
    End Sub

    ''' <summary>
    ''' Only adds ticks and leaves non-matching rows as they are, so a caller wanting an exact
    ''' selection must clear the grid first, as chkLocation_CheckedChanged does.
    ''' </summary>
    Public Sub CheckByLocation(Loc As String)
        Dim i As Integer

        For i = 0 To dgvUsers.Rows.Count - 1
            If dgvUsers.Rows(i).Cells("colLocation").Value = Loc Then
                dgvUsers.Rows(i).Cells("colEnabled").Value = True
            End If
        Next i
    End Sub
    Public Sub CheckAll()
        Dim I As Integer

        For I = 0 To dgvUsers.Rows.Count - 1
            dgvUsers.Rows(I).Cells("colEnabled").Value = True
        Next I
    End Sub
    Public Sub UnCheckAll()
        Dim I As Integer

        For I = 0 To dgvUsers.Rows.Count - 1
            dgvUsers.Rows(I).Cells("colEnabled").Value = False
        Next I
    End Sub
    ''' <summary>
    ''' Starts at index 1 to skip the PROFILES header. Field 1 of each record is the user ID, so a
    ''' record such as 1,7,"X",... yields "7", which is padded to "0007" to match the grid.
    ''' Non-numeric IDs are skipped, and only the first matching row is ticked.
    ''' </summary>
    Public Sub CheckCustomiXPhone(PList() As String)
        Dim i, j As Integer
        Dim ar() As String
        Dim usr As String
        For i = 1 To PList.GetUpperBound(0)
            ar = PList(i).Split(","c)
            usr = ar(1)
            If IsNumeric(usr) Then
                usr = usr.PadLeft(4, "0"c)
                For j = 0 To dgvUsers.Rows.Count - 1
                    If dgvUsers.Rows(j).Cells("colUserID").Value = usr Then
                        dgvUsers.Rows(j).Cells("colEnabled").Value = True
                        Exit For
                    End If

                Next j
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Each line after the header must equal a grid ID exactly, including the four-digit padding,
    ''' because this routine applies no trimming or padding.
    ''' </summary>
    Public Sub CheckCustomiPhone(PList() As String)
        Dim i, j As Integer

        For i = 1 To PList.GetUpperBound(0)
            For j = 0 To dgvUsers.Rows.Count - 1
                If dgvUsers.Rows(j).Cells("colUserID").Value = PList(i) Then
                    dgvUsers.Rows(j).Cells("colEnabled").Value = True
                    Exit For
                End If
            Next
        Next i
    End Sub

    ''' <summary>
    ''' Any exception from the setup routines is shown to the user and the dialog stays open, so it
    ''' does not close with OK.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As System.EventArgs) Handles OK_Button.Click
        Try
            Dim FileN As String
            Select Case ClockStns(ClkIndex).Type
                Case "iPhone"
                    FileN = tpCloudPath.iPhonePath
                    FileN = Path.Combine(FileN, "iP" & ClockStns(ClkIndex).Number)
                    Call SetupiPhoneProfiles(FileN)
                Case "Android"
                    FileN = tpCloudPath.aPhonePath
                    FileN = Path.Combine(FileN, "aP" & ClockStns(ClkIndex).Number)
                Case "XBlue Android"
                    FileN = tpCloudPath.aXPhonePath
                    FileN = Path.Combine(FileN, "aP" & ClockStns(ClkIndex).Number)
                    Call SetupaXPhoneProfiles(FileN)
                Case "XBlue iPhone"
                    FileN = tpCloudPath.iXPhonePath
                    FileN = Path.Combine(FileN, "iP" & ClockStns(ClkIndex).Number)
                    Call SetupiXPhoneProfiles(FileN)
            End Select
        Catch ex As Exception
            MsgBox("Error saving profiles: " & ex.Message, MsgBoxStyle.Exclamation)
            ' Resetting DialogResult to None keeps the dialog open even though OK was pressed.
            Me.DialogResult = DialogResult.None
        End Try
    End Sub
    ''' <summary>
    ''' Builds one CSV record per ticked row from that user's cloud record. It writes the records
    ''' alone to Profiles.new, then writes them with a mode header on top to Profiles.csv.
    ''' </summary>
    Private Sub SetupaXPhoneProfiles(FN As String)
        Dim i, j As Integer
        Dim regF As String
        Dim regData As String
        Dim usrF As String

        Dim aRec As tpRemoteUser_Rec = New tpRemoteUser_Rec

        regData = ""
        For i = 0 To dgvUsers.Rows.Count - 1
            If dgvUsers.Rows(i).Cells("colEnabled").Value Then
                usrF = dgvUsers.Rows(i).Cells("colUserID").Value
                usrF = usrF.PadLeft(4, "0"c)
                tpGetUserCloudRecordByUserID(usrF, aRec)
                ' Record layout is Status, padded ID, quoted display name, iButton, RegTotal,
                ' OT1Total, OTQualify. Field 1 is what CheckCustomiXPhone reads back; for grid ID
                ' "7" it is "0007".
                regData &= CType(aRec.Status, String) & "," & usrF & ",""" & aRec.DisplayName & """," & aRec.iButton & "," & aRec.RegTotal & "," & aRec.OT1Total & "," & CType(aRec.OTQualify, String) & vbCrLf
            End If
        Next i

        regF = Path.Combine(FN, "Profiles.new")
        Dim fn1 As String
        Dim fMenu As String

        ' The writes run in two passes. Each pass deletes an existing Profiles.new and waits one
        ' second before rewriting it, so the second pass always waits if the first write
        ' succeeded.
        For j = 0 To 1
            If File.Exists(regF) Then
                File.Delete(regF)
                Thread.Sleep(1000)
            End If
            Try
                File.WriteAllText(regF, regData)
            Catch
                ' A failed Profiles.new write is only reported, and the Profiles.csv write still
                ' follows.
                MsgBox("Error writing file!", MsgBoxStyle.Exclamation)
            End Try

            ' Later checks win: Location overrides All, which overrides the Custom default. The
            ' record lines stay under the header in every mode.
            fMenu = "PROFILES: Custom" & vbCrLf
            If chkSelectAll.Checked Then fMenu = "PROFILES: All" & vbCrLf
            If chkLocation.Checked Then fMenu = "PROFILES: Location" & vbCrLf

            Dim fon As String = ""
            fon = fMenu & regData

            fn1 = Path.Combine(FN, "Profiles.csv")
            ' This write is outside the Try, so a failure here reaches the Catch in
            ' OK_Button_Click.
            File.WriteAllText(fn1, fon)

        Next j

    End Sub

    ''' <summary>
    ''' Produces the same output as SetupaXPhoneProfiles, written to the XBlue iPhone folder.
    ''' </summary>
    Private Sub SetupiXPhoneProfiles(FN As String)
        Dim i, j As Integer
        Dim regF As String
        Dim regData As String
        Dim usrF As String

        Dim aRec As tpRemoteUser_Rec = New tpRemoteUser_Rec

        regData = ""
        For i = 0 To dgvUsers.Rows.Count - 1
            If dgvUsers.Rows(i).Cells("colEnabled").Value Then
                usrF = dgvUsers.Rows(i).Cells("colUserID").Value
                usrF = usrF.PadLeft(4, "0"c)
                tpGetUserCloudRecordByUserID(usrF, aRec)
                regData &= CType(aRec.Status, String) & "," & usrF & ",""" & aRec.DisplayName & """," & aRec.iButton & "," & aRec.RegTotal & "," & aRec.OT1Total & "," & CType(aRec.OTQualify, String) & vbCrLf
            End If
        Next i

        regF = Path.Combine(FN, "Profiles.new")
        Dim fn1 As String
        Dim fMenu As String

        For j = 0 To 1
            If File.Exists(regF) Then
                File.Delete(regF)
                Thread.Sleep(1000)
            End If
            Try
                File.WriteAllText(regF, regData)
            Catch
                MsgBox("Error writing file!", MsgBoxStyle.Exclamation)
            End Try

            fMenu = "PROFILES: Custom" & vbCrLf
            If chkSelectAll.Checked Then fMenu = "PROFILES: All" & vbCrLf
            If chkLocation.Checked Then fMenu = "PROFILES: Location" & vbCrLf

            Dim fon As String = ""
            fon = fMenu & regData

            fn1 = Path.Combine(FN, "Profiles.csv")
            File.WriteAllText(fn1, fon)

        Next j

    End Sub
    ''' <summary>
    ''' Replaces the station folder's per-user CSV copies with copies of the ticked users' cloud
    ''' files, then writes Profiles.txt and the SETUP list.
    ''' </summary>
    Private Sub SetupiPhoneProfiles(FN As String)
        Dim i As Integer

        Dim phs() As String
        Dim FN1 As String
        Dim NewFN As String = ""
        Dim fx As String = ""

        'Erase the old cached files before copying profiles
        phs = Directory.GetFiles(FN)
        ' The old numeric-named CSVs must go first, because File.Copy without overwrite throws
        ' when the destination exists. The extension test ignores case, so "12.csv" is removed as
        ' well as "12.CSV", while files with other names are kept.
        For i = 0 To phs.GetUpperBound(0)
            NewFN = Path.GetFileName(phs(i))
            fx = Path.GetExtension(phs(i))

            If fx.ToUpper = ".CSV" Then
                NewFN = NewFN.Replace(fx, "")
                If IsNumeric(NewFN) Then File.Delete(phs(i))
            End If
        Next

        Dim Data As String = ""
        Dim DestFN As String = ""
        Dim Profile As String = ""
        Dim SetupData As String = ""
        Dim userID As String

        For i = 0 To dgvUsers.Rows.Count - 1
            If dgvUsers.Rows(i).Cells("colEnabled").Value Then
                userID = dgvUsers.Rows(i).Cells("colUserID").Value
                userID = userID.PadLeft(4, "0"c)
                Data = userID & ".CSV"
                NewFN = Path.Combine(tpCloudPath.Root, Data)
                DestFN = Path.Combine(FN, Data)
                ' A ticked user with no CSV in the root makes this copy throw. That ends the save,
                ' and the exception reaches the Catch in OK_Button_Click with earlier copies
                ' already made.
                File.Copy(NewFN, DestFN)

                Profile &= userID & vbCrLf
                ' SetupData lines end in a bare line feed, for example "0007, " followed by the
                ' grid name, whereas Profiles.txt lines end in CRLF.
                SetupData &= userID & ", " & dgvUsers.Rows(i).Cells("colName").Value & vbLf
            End If

        Next i

        ' With All ticked, the file starts with "PROFILES: All" followed by the Custom line; the
        ' loader reads only the first line, so the mode stays All. Location mode replaces the
        ' whole text with a single header and no IDs, because the loader rebuilds that selection
        ' from Location.txt.
        Profile = "PROFILES: Custom" & vbCrLf & Profile

        If chkSelectAll.Checked Then
            Profile = "PROFILES: All" & vbCrLf & Profile
        End If
        If chkLocation.Checked Then Profile = "PROFILES: Location"

        DestFN = Path.Combine(FN, "Profiles.txt")
        File.WriteAllText(DestFN, Profile)

        ' The setup file name is the station prefix and number, so station 3 gives
        ' "iP3-SETUP.new".
        FN1 = Path.Combine(FN, "iP" & ClockStns(ClkIndex).Number & "-SETUP.new")
        Try
            File.WriteAllText(FN1, SetupData)
        Catch
            MsgBox("Error writing file!", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' After a manual tick, a cell reading True clears Select All, and any other value clears
    ''' UnSelect All. Clearing a box runs its handler, which does nothing when unchecked, so
    ''' existing ticks are kept.
    ''' </summary>
    Private Sub dgvUsers_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvUsers.CellContentClick
        If dgvUsers.Columns(e.ColumnIndex).Name = "colEnabled" Then
            If dgvUsers(e.ColumnIndex, e.RowIndex).Value Then
                chkSelectAll.Checked = False
            Else
                chkUnSelectAll.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three mode boxes act as exclusive options. Unchecking the other two fires their
    ''' handlers, and those act only when Checked, so no cascade follows.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        If chkSelectAll.Checked Then
            Call CheckAll()
            chkUnSelectAll.Checked = False
            chkLocation.Checked = False
        End If
    End Sub

    Private Sub chkUnSelectAll_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkUnSelectAll.CheckedChanged
        If chkUnSelectAll.Checked Then
            Call UnCheckAll()
            chkSelectAll.Checked = False
            chkLocation.Checked = False
        End If
    End Sub

    Private Sub chkLocation_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkLocation.CheckedChanged
        If chkLocation.Checked Then
            ' Clearing every tick first means the result is exactly the rows whose colLocation
            ' equals the Location field set by the loader.
            Call UnCheckAll()
            chkSelectAll.Checked = False
            chkUnSelectAll.Checked = False

            Dim FileN As String
            Select Case ClockStns(ClkIndex).Type
                Case "iPhone"
                    FileN = tpCloudPath.iPhonePath
                    FileN = Path.Combine(FileN, "iP" & ClockStns(ClkIndex).Number)
                Case "Android"
                    FileN = tpCloudPath.aPhonePath
                    FileN = Path.Combine(FileN, "aP" & ClockStns(ClkIndex).Number)
                Case Else
                    FileN = tpCloudPath.aPhonePath
                    FileN = Path.Combine(FileN, "aP" & ClockStns(ClkIndex).Number)

            End Select
            Call CheckByLocation(Location)
        End If
    End Sub
End Class
