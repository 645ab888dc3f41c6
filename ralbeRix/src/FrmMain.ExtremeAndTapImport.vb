' Imports transaction files from two clock types into the transactions table, one reader per type:
' an Extreme reader for .DAT and .XBD files and a Tap reader for CSV or secure files. Each reader
' loads the transactions table and builds a new row for each usable line. It finds the line's
' profile by a 12-character iButton key and drops a line when GetDuplicateTransCount finds a match
' in the database. Lines are tallied in the form's Valid_Count, Invalid_Count and Duplicate_Count.
' After the loop, new rows go out in one TA.Update, each profile found is recalculated once with
' tpCalcProfile, and the file is moved to an archive folder under the data root. Both readers take
' station name and location from ClockStns(Idx) and show progress on pbarImport and lblProgress.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " tpClock Data Import/Export And Translation"


    ''' <summary>
    ''' Imports one Extreme clock file F for station ClockStns(Idx). It returns False only when an
    ''' exception reaches the outer Catch. It returns True otherwise, including for an empty file,
    ''' which is neither saved nor archived.
    ''' </summary>
    Public Function tpReadExtremeDataFile(ByVal F As String, ByVal Idx As Integer) As Boolean

        Dim RC As Boolean
        Dim DRT As DataRow
        Dim DRTp As DataRow

        Dim CalcAsTransDate As DateTime
        Dim TransDate As DateTime
        Dim TStr1 As String
        Dim MM As String
        Dim DD As String
        Dim YY As String
        Dim HH As String
        Dim NN As String
        Dim SS As String
        Dim Buffer As String
        Dim idxProfile As Double
        Dim Status As Integer

        Dim LocationName As String
        Dim DT As DataTable
        Dim DTPro As DataTable
        Dim DTTrans As DataTable

        Dim TA As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim TAPro As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim TLoc As New alvovexDataTableAdapters.tblLocationTableAdapter
        ' Maps UserID to that user's idxProfile, with -1 meaning no recalculation. Several lines
        ' for one user collapse into a single tpCalcProfile call after the save. A UserID outside
        ' 0 to 10000 throws and ends the import through the outer Catch.
        Dim Recalc(10000) As Double
        ' Set by a bad date or a missing profile, and carried from step to step within a line. It
        ' is cleared only in the branch that counts the line as invalid, so each line after an
        ' invalid one starts clean.
        Dim DoInvalidate As Boolean
        Dim i As Integer

        DoInvalidate = False

        TA.Connection.ConnectionString = My.Settings.TPDataConnectionString
        ' Loads the whole transactions table so that new rows can be appended to it. TA.Update
        ' later inserts only rows in the Added state and leaves the loaded rows untouched.
        DTTrans = TA.GetData
        TAPro.Connection.ConnectionString = My.Settings.TPDataConnectionString
        TLoc.Connection.ConnectionString = My.Settings.TPDataConnectionString

        Try

            ' Fills every slot with the -1 sentinel that the recalculation loop tests for.
            For i = 0 To 10000 : Recalc(i) = -1 : Next

            HH = "" : TStr1 = "" : MM = "" : DD = "" : YY = ""
            SS = "" : NN = ""
            RC = True

            ' Read the file line by line.
            Dim strData() As String
            Dim Temp() As String
            strData = IO.File.ReadAllLines(F)

            ' Identical lines within the file are removed before processing. Duplicate_Count is
            ' assigned here rather than incremented, so it restarts with each file. Database
            ' duplicates found later add to it.
            Temp = RemoveDuplicates(strData)
            Duplicate_Count = strData.Length - Temp.Length

            ' Process file
            If Temp.GetUpperBound(0) >= 0 Then

                ' Maximum is the upper bound, not the count, so assigning the loop index to Value
                ' stays in range. A one-line file gives Maximum 0.
                pbarImport.Maximum = Temp.GetUpperBound(0)
                pbarImport.Value = 0

                lblProgress.Text = "Importing Transactions..."
                Buffer = ""
                LocationName = ""
                ' For each line in file selectFilesToProcess item
                Dim Sep As String
                Dim Fields() As String

                For TP As Integer = 0 To Temp.GetUpperBound(0)

                    pbarImport.Value = TP
                    ' Lets the form repaint and handle input during a long import.
                    Application.DoEvents()

                    ' The extension test ignores case and matches anywhere in the path. A
                    ' file matching neither test adds no rows but still goes through Update,
                    ' recalculation and archiving.
                    If F.ToUpperInvariant.Contains(".DAT") Then

                        ' Get Transaction collection

                        DRT = DTTrans.NewRow

                        ' create a new Trans row
                        With DRT
                            Buffer = Temp(TP)
                            Buffer = Trim_CRLF(Buffer)

                            ' A blank line is skipped. Substring throws on a line of one or two
                            ' characters, which ends the import through the outer Catch with
                            ' nothing saved.
                            If Buffer = "" Then Continue For
                            Sep = Buffer.Substring(2, 1)

                            ' Only lines without a colon are parsed. A line containing one is
                            ' skipped without being counted as valid, invalid or duplicate.
                            If InStr(Buffer, ":") = 0 Then

                                ' Fields sit at fixed positions. A 22-character line has no
                                ' seconds field and a 12-character location at 10. Longer lines
                                ' carry seconds at 10-11 and the location at 12, so they need at
                                ' least 24 characters.
                                If Buffer.Length = 22 Then

                                    Try
                                        TStr1 = Buffer.Substring(0, 2) ' 07
                                        ' The first two digits double as the year and the status.
                                        ' A leading 8 or 9 makes DetermineStatus return ClockIn,
                                        ' and 80 is removed here so that, for example, "87"
                                        ' becomes year 7.
                                        If CDbl(TStr1) > 80 Then
                                            TStr1 = CDbl(TStr1) - 80
                                        End If

                                        MM = Buffer.Substring(2, 2)
                                        DD = Buffer.Substring(4, 2)
                                        YY = Buffer.Substring(6, 2)
                                        HH = Buffer.Substring(8, 2)
                                        ' The short layout has no seconds, so they are fixed at
                                        ' zero.
                                        NN = "00"
                                    Catch
                                        Dim resp As Integer
                                        ' Any answer but Yes leaves the line loop. The rows
                                        ' gathered so far are still saved, their profiles
                                        ' recalculated and the file archived.
                                        resp = MsgBox("Invalid Date entry in file " & F & vbCrLf & vbCrLf & "Do you want to continue importing records from this file?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                                        If resp <> vbYes Then
                                            Exit For
                                        End If
                                    End Try

                                Else
                                    Try
                                        TStr1 = Buffer.Substring(0, 2) ' 07
                                        If CDbl(TStr1) > 80 Then
                                            TStr1 = CDbl(TStr1) - 80
                                        End If
                                        MM = Buffer.Substring(2, 2)
                                        DD = Buffer.Substring(4, 2)
                                        YY = Buffer.Substring(6, 2)
                                        HH = Buffer.Substring(8, 2)
                                        NN = Buffer.Substring(10, 2)
                                    Catch
                                        Dim resp As Integer
                                        resp = MsgBox("Invalid Date entry in file " & F & vbCrLf & vbCrLf & "Do you want to continue importing records from this file?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                                        If resp <> vbYes Then
                                            Exit For
                                        End If
                                    End Try
                                End If

                                ' Reads the same first character that the year offset above was
                                ' tested on.
                                Status = DetermineStatus(Buffer)
                                .Item("Status") = Status

                                Try
                                    ' The parts are taken by position as year, month, day, hour,
                                    ' minute and second, whatever their variable names. For
                                    ' example, "8703151430" followed by "00" yields TStr1 "7" and
                                    ' builds "2007/03/15 14:30:00".
                                    SS = "20" & TStr1.PadLeft(2, "0"c) & "/" & MM.PadLeft(2, "0"c) & "/" & DD.PadLeft(2, "0"c) & " " & _
                                    YY.PadLeft(2, "0"c) & ":" & HH.ToString.PadLeft(2, "0"c) & ":" & NN.ToString.PadLeft(2, "0"c)

                                    ' An unparseable string marks the line invalid, and TransDate
                                    ' is not reassigned from it.
                                    If IsDate(SS) Then
                                        ' The parsed text first passes through
                                        ' tpAdjustforDayLightSavings with argument 1. The adjusted
                                        ' string is what becomes TransDate.
                                        SS = tpAdjustforDayLightSavings(SS, 1)
                                        TransDate = CDate(SS)
                                    Else
                                        DoInvalidate = True
                                    End If
                                    CalcAsTransDate = TransDate

                                    .Item("TransDate") = CalcAsTransDate
                                    .Item("CalcAsTransDate") = CalcAsTransDate

                                Catch
                                    Dim resp As Integer
                                    resp = MsgBox("Invalid Date entry in file " & F & vbCrLf & vbCrLf & "Do you want to continue importing records from this file?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                                    If resp <> vbYes Then
                                        Exit For
                                    End If
                                End Try

                                ' The 12 characters after the date and time are the iButton key
                                ' used for the profile lookup.
                                If Buffer.Length = 22 Then
                                    LocationName = Buffer.Substring(10, 12)
                                Else
                                    LocationName = Buffer.Substring(12, 12)
                                End If

                                ' Determine profile to use
                                DTPro = TAPro.GetDataByiButton(LocationName)
                                ' A key with no matching profile makes the line invalid. Only the
                                ' first matching row is used.
                                If DTPro.Rows.Count = 0 Then
                                    DoInvalidate = True
                                Else
                                    ' This row has the profile data needed to convert To the translated Union fields
                                    DRTp = DTPro.Rows(0)
                                    idxProfile = DRTp.Item("idxProfile")

                                    Dim UserID As Integer
                                    ' The user is queued for recalculation as soon as the profile
                                    ' is found, even if the line later proves invalid or a
                                    ' duplicate.
                                    UserID = CInt(DRTp.Item("UserID"))
                                    ' Add to array for later
                                    Recalc(UserID) = idxProfile
                                End If

                                ' Now build the transaction record and add it to the collection
                                If Not DoInvalidate Then
                                    .Item("TransType") = tpClockMod.TPTransTypeValue.Extreme
                                    .Item("StationName") = ClockStns(Idx).Name
                                    ' A blank station location keeps the profile's own location.
                                    ' Otherwise the station's named location is used, and it is
                                    ' created when no row with that name exists yet.
                                    If ClockStns(Idx).Location.Trim = "" Then
                                        .Item("ptrLocation") = DRTp.Item("ptrLocation")
                                    Else
                                        ' try to find the NEW location 
                                        DT = TLoc.GetDataByName(ClockStns(Idx).Location)
                                        If DT.Rows.Count > 0 Then
                                            .Item("ptrLocation") = DT.Rows(0).Item("idxLocation")
                                        Else
                                            ' add it 
                                            Dim idx2 As Double = TPUtilityMod.TPGENPRIMARYKEY
                                            ' The new location is given a key from
                                            ' TPGENPRIMARYKEY, and the same key is stored on the
                                            ' transaction row.
                                            TLoc.InsertLocation(CDec(idx2), ClockStns(Idx).Location, 2, False)
                                            .Item("ptrLocation") = idx2
                                        End If
                                    End If

                                    Dim RecCount As Integer = CInt(0)
                                    Try
                                        ' Counts stored transactions with the same time, status
                                        ' and profile. If the query throws, the count stays 0 and
                                        ' the row is added as new.
                                        RecCount = CInt(TA.GetDuplicateTransCount(CalcAsTransDate, Status, CDec(idxProfile)))
                                    Catch
                                    End Try

                                    If RecCount = 0 Then
                                        ' FillTransRow runs before the row joins the table, so the
                                        ' row carries its profile data when Update inserts it.
                                        FillTransRow(DRT, DRTp)
                                        DTTrans.Rows.Add(DRT)

                                        Valid_Count += 1

                                    Else
                                        ' The row object is dropped without being added to the
                                        ' table.
                                        Duplicate_Count += 1
                                    End If
                                Else
                                    Invalid_Count += 1
                                    ' Clears the flag so that the next line is judged on its own.
                                    DoInvalidate = False
                                End If
                            End If
                        End With
                    End If

                    ' Collect Data from XBD file NEW 3 MAY 2018

                    If F.ToUpperInvariant.Contains(".XBD") Then

                        ' XBD file transactions are recorded in UTC ie GMT and should be adjusted to local time halfway thru this process.

                        DRT = DTTrans.NewRow

                        ' create a new Trans row
                        With DRT
                            Buffer = Temp(TP)
                            Buffer = Trim_CRLF(Buffer)

                            ' XBD lines are not checked for blanks. A blank line or one shorter
                            ' than three characters throws here and ends the import through the
                            ' outer Catch with nothing saved.
                            Sep = Buffer.Substring(2, 1)

                            ' Lines with a colon in the third position are skipped uncounted.
                            ' Other lines are split on commas into status, key and date.
                            If Sep <> ":" Then
                                Fields = Buffer.Split(","c)

                                ' A non-numeric first field throws and ends the whole import
                                ' through the outer Catch.
                                Status = CInt(Fields(0))

                                ' Only status 0 or 1 is processed, and it is stored as read. Any
                                ' other value skips the line without counting it.
                                If Status = 0 Or Status = 1 Then

                                    .Item("Status") = Status

                                    ' An unparseable date asks whether to go on. No ends the line
                                    ' loop, though the rows so far are still saved. Yes counts
                                    ' this line as invalid.
                                    If IsDate(Fields(2)) Then
                                        SS = tpAdjustforDayLightSavings(Fields(2), 1)
                                        TransDate = CDate(SS)
                                        .Item("TransDate") = TransDate
                                        .Item("CalcAsTransDate") = TransDate
                                    Else
                                        Dim resp As Integer
                                        resp = MsgBox("Invalid Date entry in file " & F & vbCrLf & vbCrLf & "Do you want to continue importing records from this file?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
                                        If resp <> vbYes Then
                                            Exit For
                                        End If
                                        DoInvalidate = True
                                    End If

                                    Dim summary As String = Fields(1)
                                    ' A 16-character key field drops its first two and last two
                                    ' characters, leaving the 12 that the profile lookup expects.
                                    ' A key of any other length is looked up unchanged.
                                    If summary.Length = 16 Then
                                        summary = summary.Substring(2, 12)
                                    End If
                                    DTPro = TAPro.GetDataByiButton(summary)

                                    If DTPro.Rows.Count = 0 Then
                                        DoInvalidate = True
                                    Else

                                        DRTp = DTPro.Rows(0)
                                        idxProfile = DRTp.Item("idxProfile")

                                        Dim UserID As Integer
                                        UserID = CInt(DRTp.Item("UserID"))
                                        Recalc(UserID) = idxProfile

                                    End If

                                    ' Build the transaction record and add it to the collection

                                    If Not DoInvalidate Then

                                        ' Location choice and the duplicate check follow the .DAT
                                        ' branch. The check uses TransDate because this branch
                                        ' sets no separate calculated date.
                                        .Item("TransType") = tpClockMod.TPTransTypeValue.Extreme
                                        .Item("StationName") = ClockStns(Idx).Name

                                        If ClockStns(Idx).Location.Trim = "" Then
                                            .Item("ptrLocation") = DRTp.Item("ptrLocation")
                                        Else
                                            ' try to find the NEW location 
                                            DT = TLoc.GetDataByName(ClockStns(Idx).Location)
                                            If DT.Rows.Count > 0 Then
                                                .Item("ptrLocation") = DT.Rows(0).Item("idxLocation")
                                            Else
                                                ' add it 
                                                Dim idx2 As Double = TPUtilityMod.TPGENPRIMARYKEY
                                                TLoc.InsertLocation(CDec(idx2), ClockStns(Idx).Location, 2, False)
                                                .Item("ptrLocation") = idx2
                                            End If
                                        End If

                                        Dim RecCount As Integer = CInt(0)
                                        Try
                                            ' Counts stored transactions with the same time,
                                            ' status and profile. If the query throws, the count
                                            ' stays 0 and the row is added as new.
                                            RecCount = CInt(TA.GetDuplicateTransCount(TransDate, Status, CDec(idxProfile)))
                                        Catch
                                        End Try

                                        If RecCount = 0 Then

                                            FillTransRow(DRT, DRTp)
                                            DTTrans.Rows.Add(DRT)

                                            Valid_Count += 1

                                        Else
                                            Duplicate_Count += 1
                                        End If
                                    Else
                                        Invalid_Count += 1

                                        DoInvalidate = False
                                    End If
                                End If
                            End If
                        End With
                    End If

                Next TP

                ' Add all transactions to the transaction table
                TA.Update(DTTrans)

                ' Recalculates each profile whose slot was filled, once per UserID, after the new
                ' rows are in the database.
                For i = 0 To 10000
                    If Recalc(i) <> -1 Then
                        tpCalcProfile(Recalc(i))
                    End If
                Next

                Dim DF As String
                ' The archive folder is the data root followed by "Extreme". ArchiveFile handles
                ' the move.
                DF = TPRegistryMod.TPDataPath.Root & "Extreme"
                ArchiveFile(F, DF)

                RC = True

            End If

        Catch
            ' Any uncaught exception lands here. If it happens before Update, none of this file's
            ' rows are saved and the file is not archived.
            MsgBox("Importing transactions failed!" & vbCrLf & vbCrLf & "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            RC = False
        End Try
        Return RC
    End Function
    ''' <summary>
    ''' Maps the first character's digit to a status: 8 or 9 give ClockIn, and 0 to 7 give ClockOut.
    ''' An empty string throws.
    ''' </summary>
    Public Function DetermineStatus(ByVal S As String) As Integer

        Dim c As String
        Dim code As Integer

        c = S.Substring(0, 1)


        ' Subtracting the code of '0' gives the digit value. For example, '8' is 56 - 48 = 8,
        ' giving ClockIn, and '3' gives 3, giving ClockOut. A non-digit character yields its code
        ' minus 48.
        code = Asc(c) - 48

        If code > 7 Then Return TPUtilityMod.TPStatus.ClockIn Else Return TPUtilityMod.TPStatus.ClockOut

    End Function

    ''' <summary>
    ''' Imports one Tap clock file F for station ClockStns(Idx) using the same lookup, duplicate
    ''' check, save, recalculation and archive steps as tpReadExtremeDataFile. Lines are
    ''' comma-separated as status, serial and date. It returns False only when the outer Catch runs.
    ''' </summary>
    Public Function tpReadTapDataFile(ByVal F As String, ByVal Idx As Integer) As Boolean

        Dim RC As Boolean
        Dim DR As DataRow
        Dim DRTp As DataRow
        Dim idxProfile As Double

        Dim TransDate As DateTime
        Dim DT As DataTable
        Dim DTPro As DataTable
        Dim DTTrans As DataTable

        Dim TA As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim TAPro As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim TLoc As New alvovexDataTableAdapters.tblLocationTableAdapter
        Dim Recalc(10000) As Double
        Dim DoInvalidate As Boolean
        Dim i As Integer

        DoInvalidate = False

        TA.Connection.ConnectionString = My.Settings.TPDataConnectionString
        DTTrans = TA.GetData
        TAPro.Connection.ConnectionString = My.Settings.TPDataConnectionString
        TLoc.Connection.ConnectionString = My.Settings.TPDataConnectionString

        Try

            For i = 0 To 10000 : Recalc(i) = -1 : Next

            RC = True

            Dim tpStrData() As String
            ' Only an extension equal to ".csv" is read as plain text. Every other file is read
            ' through tpReadSecureFile.
            If System.IO.Path.GetExtension(F) = ".csv" Then
                tpStrData = File.ReadAllLines(F)
            Else
                tpStrData = tpReadSecureFile(F)
            End If


            If tpStrData.GetUpperBound(0) >= 0 Then

                pbarImport.Maximum = tpStrData.GetUpperBound(0)
                pbarImport.Value = 0

                lblProgress.Text = "Importing Transactions..."
                Dim S As String = ""
                ' For each line in file selectFilesToProcess item
                Dim SERIAL As String = ""
                Dim TheStatus As Integer

                For i = 0 To tpStrData.GetUpperBound(0)

                    pbarImport.Value = i
                    Application.DoEvents()

                    S = tpStrData(i)
                    S = Trim_CRLF(S)

                    ' split the string on comma delimited fields

                    Dim ss() As String = S.Split(","c)

                    ' Lines with fewer than three comma-separated fields are skipped without being
                    ' counted.
                    If ss.GetUpperBound(0) >= 2 Then

                        'Get Transaction collection
                        DR = DTTrans.NewRow

                        ' build the serial string
                        If ss(1).Length = 14 Then
                            ' Only a 14-character serial is accepted, and its first 12 characters
                            ' form the iButton key. Any other length makes the line invalid.
                            SERIAL = ss(1).Substring(0, 12)
                            DTPro = TAPro.GetDataByiButton(SERIAL)

                            ' does this serial number exist in the profile?
                            If DTPro.Rows.Count = 0 Then
                                ' NO - transaction will be flagged invalid
                                DoInvalidate = True
                            Else
                                ' YES - get the idx of the profile
                                DRTp = DTPro.Rows(0)
                                idxProfile = DRTp.Item("idxProfile")
                                Dim UserID As Integer
                                UserID = CInt(DRTp.Item("UserID"))
                                Recalc(UserID) = idxProfile
                            End If
                        Else
                            ' Invalid serial number
                            DoInvalidate = True
                        End If

                        ' Determine transaction status
                        With DR
                            ' "OUT" and "IN" map to the matching status. Any other text, including
                            ' an empty field, defaults to ClockIn.
                            Select Case ss(0)
                                Case "OUT"
                                    .Item("Status") = TPUtilityMod.TPStatus.ClockOut
                                Case "IN"
                                    .Item("Status") = TPUtilityMod.TPStatus.ClockIn
                                Case Else
                                    .Item("Status") = TPUtilityMod.TPStatus.ClockIn ' default
                            End Select
                            TheStatus = CInt(.Item("Status"))
                        End With

                        ' Now save the transaction date in local time
                        If IsDate(ss(2)) Then
                            ' The date is stored as parsed, with no tpAdjustforDayLightSavings
                            ' call. An unparseable date marks the line invalid without asking the
                            ' user.
                            TransDate = CDate(ss(2))
                            With DR
                                .Item("TransDate") = TransDate
                                .Item("CalcAsTransDate") = TransDate
                            End With
                        Else
                            ' Invalid date
                            DoInvalidate = True
                        End If

                        ' All fields validated...Update the Transactions Database
                        If Not DoInvalidate Then

                            With DR
                                .Item("TransType") = tpClockMod.TPTransTypeValue.Tap
                                .Item("StationName") = ClockStns(Idx).Name
                                ' A blank station location keeps the profile's own location.
                                ' Otherwise the named location is looked up and created with a new
                                ' key when it is missing.
                                If ClockStns(Idx).Location.Trim = "" Then
                                    .Item("ptrLocation") = DRTp.Item("ptrLocation")
                                Else
                                    ' try to find the NEW location 
                                    DT = TLoc.GetDataByName(ClockStns(Idx).Location)
                                    If DT.Rows.Count > 0 Then
                                        .Item("ptrLocation") = DT.Rows(0).Item("idxLocation")
                                    Else
                                        ' add it 
                                        Dim idx2 As Double = TPUtilityMod.TPGENPRIMARYKEY
                                        TLoc.InsertLocation(CDec(idx2), ClockStns(Idx).Location, 2, False)
                                        .Item("ptrLocation") = idx2
                                    End If
                                End If

                                Dim RecCount As Integer = CInt(0)
                                Try
                                    ' The duplicate query uses the same date, status and profile
                                    ' as the Extreme reader. A failed query leaves the count at 0,
                                    ' so the row is added.
                                    RecCount = CInt(TA.GetDuplicateTransCount(TransDate, TheStatus, CDec(idxProfile)))
                                Catch
                                End Try

                                If RecCount = 0 Then
                                    FillTransRow(DR, DRTp)
                                    DTTrans.Rows.Add(DR)
                                    Valid_Count += 1
                                Else
                                    Duplicate_Count += 1
                                End If
                            End With
                        Else
                            Invalid_Count += 1
                            ' Clears the flag so that the next line is judged on its own.
                            DoInvalidate = False
                        End If
                    End If
                Next

                ' Commit all of the new/changed data
                TA.Update(DTTrans)

                ' Recalculate profiles for Users which have new transactions
                For i = 0 To 10000
                    ' Each filled slot triggers one tpCalcProfile call for that user's profile,
                    ' after the save.
                    If Recalc(i) <> -1 Then
                        tpCalcProfile(Recalc(i))
                    End If
                Next

                ' Archive the files
                Dim DF As String
                ' Tap files are archived under the data root followed by "Tap".
                DF = TPRegistryMod.TPDataPath.Root & "Tap"
                ArchiveFile(F, DF)

                RC = True

            End If

        Catch
            ' Any uncaught exception lands here. If it happens before Update, nothing from this
            ' file is saved and the file stays unarchived.
            MsgBox("Importing transactions failed!" & vbCrLf & vbCrLf & "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            RC = False
        End Try
        Return RC
    End Function

#End Region

End Class
