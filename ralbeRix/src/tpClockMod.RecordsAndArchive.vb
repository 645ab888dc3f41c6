' Imports transaction files from Bririnia clocks into the transactions table, archives the
' imported files, sends command files to the Bririnia service, and reads per-user CSV records into
' tpRemoteUser_Rec. tpReadBririniaOrphanFile splits a file into records and removes repeated
' lines. For each record it maps the status code through GetBririniaTransStatus, resolves the
' profile and location, and builds a new row with snap-to, rounding and on-time values; all new
' rows are saved in one Update at the end. The shared Valid_Count, Invalid_Count and
' Duplicate_Count only accumulate here, and DisplayImportResults reports them afterwards. The
' network routines rely on the tpSysInfo paths that CreateServiceDirectory sets.
Option Explicit On


Imports System.IO

Partial Module tpClockMod
#Region "Declarations"

    ''' <summary>
    ''' Settings and identity of a PC station; dates, version and serial values are kept as String,
    ''' so any parsing is left to the code that reads them.
    ''' </summary>
    Public Structure PCStnRec
        Dim Name As String
        Dim ComputerName As String
        Dim ProductNumber As String
        Dim SerialNumber As String
        Dim DateNumber As String
        Dim VersionNumber As String
        Dim ClientNumber As String
        Dim FirstName As String
        Dim LastName As String
        Dim CompanyName As String
        Dim RegisterDate As String
        Dim EnableIDEntry As Boolean
        Dim EnableiButtonPresenceOnly As Boolean
        Dim EnableInOut As Boolean
        Dim EnableKeypad As Boolean
        Dim EnableMinimize As Boolean
        Dim EnableOnStartup As Boolean
        Dim HotKey As Integer
        Dim Password As String
        Dim EnablePassword As Boolean
        Dim EnableViewTransactions As Boolean
        Dim EnableHoursDisplay As Boolean
        Dim EnableLocation As Boolean
        Dim Location As String
        Dim SoftwareVersion As String
        Dim NoTrans As Integer
        Dim Visible As Boolean
        Dim Secure As Boolean
    End Structure

    ''' <summary>
    ''' Record for an extreme-type station; MfgDate, ResetDate and LastImportdate are Strings, not
    ''' Date values.
    ''' </summary>
    Public Structure ExtremeStnRec
        Dim Name As String
        Dim SN As String
        Dim CompanyName As String
        Dim Location As String
        Dim MfgDate As String
        Dim Version As String
        Dim ResetDate As String
        Dim LastImportdate As String
        Dim Head As Integer
        Dim Tail As Integer
        Dim Notes As String
        Dim NoTrans As Integer
        Dim Visible As Boolean
        Dim EnableLocation As Boolean
    End Structure

    ''' <summary>
    ''' Phone station settings; the pay-period, overtime-hour and rounding-minute values are stored
    ''' as String and must be converted before any arithmetic.
    ''' </summary>
    Public Structure PhoneStnRec
        Dim Name As String
        Dim Location As String
        Dim EnableLocation As Boolean
        Dim Number As String
        Dim Type As String
        Dim EnablePayPeriod As Boolean
        Dim PayPeriodDef As String
        Dim WeekDef As String
        Dim FirstDay As String
        Dim SecondDay As String
        Dim EnableOT As Boolean
        Dim EnableWeeklyOT As Boolean
        Dim WeekHours As String
        Dim EnableDailyOT As Boolean
        Dim DailyHours As String
        Dim EnableRounding As Boolean
        Dim RoundingMinutes As String
        Dim AMPM As Boolean
        Dim AppVersion As String
        Dim NoTrans As Integer
        Dim Visible As Boolean
    End Structure

    ''' <summary>
    ''' Summary row for a clock of any type: a type pointer and type name, a Double idx, transaction
    ''' count and visibility, cloud and network flags.
    ''' </summary>
    Public Structure ClockRec
        Dim TypePtr As Integer
        Dim Type As String
        Dim idx As Double
        Dim Name As String
        Dim Location As String
        Dim Number As String
        Dim NoOfTrans As Integer
        Dim Visible As Boolean
        Dim Cloud As Boolean
        Dim Version As String
        Dim Status As String
        Dim LicenseNumber As String
        Dim Network As Boolean
        Dim NetworkConnection As Boolean
    End Structure


    ' Import variables
    ' Service variables
    ' Server Structures

    Public Structure PayPeriodDates
        ''' <summary>
        ''' Inclusive begin and end of a pay period as a pair of Date values.
        ''' </summary>
        Dim DateBegin As Date
        Dim DateEnd As Date
    End Structure

#End Region
#Region "Register File Functions"


#End Region

#Region "Bririnia Functions"
    ''' <summary>
    ''' Returns True once every record has been processed and saved, and False if the user cancels
    ''' at an orphan prompt or if reading the file or saving fails. Each record is a comma line:
    ''' field 0 is the station serial, 1 the status code, 2 the user ID, and 3 and 4 the date and
    ''' time.
    ''' </summary>
    Public Function tpReadBririniaOrphanFile(ByVal F As String) As Boolean
        Dim x() As String
        Dim i() As String
        Dim Fields() As String
        Dim V_Record As String
        Dim Counter1 As Integer
        Dim taTrans As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim taProfile As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim taShift As New alvovexDataTableAdapters.tblShiftTableAdapter
        Dim taCompany As New alvovexDataTableAdapters.tblCompanyTableAdapter
        Dim taLocation As New alvovexDataTableAdapters.tblLocationTableAdapter
        Dim Invalid_F As Boolean = False
        Dim OrphanFile_F As Boolean = False
        Dim dtTrans As alvovexData.tblTransactionsDataTable
        Dim dtShift As alvovexData.tblShiftDataTable
        Dim dtProfile As alvovexData.tblProfileDataTable
        Dim drProfile As DataRow
        Dim drShift As DataRow
        Dim TransDate As Date
        Dim ProfilePtr As Double
        Dim LocationPtr As Double

        Dim SerN As String
        Dim Status As Integer
        Dim TTypeV As Integer

        Try
            ' The whole transactions table is loaded so new rows can be added to it and written
            ' back in one Update.
            dtTrans = taTrans.GetData
            ' Default result; only the cancel path and the outer Catch return False.
            tpReadBririniaOrphanFile = True

            ' taBririnia is pointed at tpNetwork.mdb under TPDataPath.Root before any of its
            ' queries run in the loop.
            taBririnia.Connection.ConnectionString = TPUtilityMod.TPChangeDatabaseDataSource(CStr(My.Settings.Item("tpNetworkConnectionString")), IO.Path.Combine(TPDataPath.Root, "tpNetwork.mdb"))
            ' Pre-process file - Remove Duplicates
            x = TPUtilityMod.tpReadFile(F).Split(CChar(vbCr))
            ' Split on CR leaves the LF at the start of the next piece, and RemoveDuplicates trims
            ' it, so identical records collapse to their first occurrence.
            i = RemoveDuplicates(x)

            ' The bar's maximum is the upper bound of the unique list, while the loop stops one
            ' short of it, so the last unique entry is never read.
            My.Forms.FrmMain.pbarImport.Maximum = CInt(i.GetUpperBound(CInt(0)))
            ' Lines dropped as in-file repeats count as duplicates. For example, 10 pieces with 7
            ' unique entries add 3 to Duplicate_Count.
            Duplicate_Count += (x.Length) - (i.Length)

            ' Invalid_F and OrphanFile_F live across iterations, so each branch below must reset
            ' them before the next record.
            For Counter1 = 0 To (i.GetUpperBound(CInt(0)) - 1)
                My.Forms.FrmMain.pbarImport.Value = Counter1
                Try
                    V_Record = i(Counter1)
                    ' The LF and CR are removed again before splitting, so the last field carries
                    ' no line break.
                    V_Record = TPUtilityMod.Trim_CRLF(V_Record)
                    Fields = V_Record.Split(","c)
                    ' GetBririniaTransStatus returns False only for a "/" status field. That
                    ' record is then skipped without a prompt and without being counted, and
                    ' both flags are cleared in the Else branch below.
                    If Not GetBririniaTransStatus(Fields(1), Status, TTypeV) Then
                        ' OrphanFile_F marks a skip that needs no prompt. Invalid_F keeps the row
                        ' from being built.
                        Invalid_F = True
                        OrphanFile_F = True
                    End If
                    ' The date and time fields are joined with a space and must parse together as
                    ' one date. Otherwise the record is invalid.
                    If IsDate(Fields(3) + " " + Fields(4)) Then
                        TransDate = CDate(Fields(3) + " " + Fields(4))
                    Else
                        ' Get next row
                        Invalid_F = True
                    End If
                    ' A non-numeric user ID marks the record invalid. A numeric one is looked up
                    ' and its profile index is cached in ProfileList under that user ID.
                    If IsNumeric(Fields(2)) Then
                        dtProfile = taProfile.GetByUserID(CInt(Fields(2)))
                        If dtProfile.Rows.Count = 0 Then
                            ' UserID not in Profile
                            Invalid_F = True
                        Else
                            ProfilePtr = CDbl(dtProfile.Rows(0).Item("idxProfile"))
                            tpClockMod.ProfileList(CInt(Fields(2))) = ProfilePtr
                        End If
                    Else
                        Invalid_F = True
                    End If
                    Dim Loc As String
                    Dim Cnt As Integer = 0
                    ' The station name is set only when the serial is known to taBririnia.
                    ' Otherwise SerN keeps whatever it held for an earlier record, or Nothing.
                    If taBririnia.GetBririniaCountBySN(Fields(0)) > Cnt Then
                        SerN = taBririnia.GetLogicalName(Fields(0))
                    End If
                    Try
                        ' When the station has location enabled, its location name is resolved to
                        ' a location index. Otherwise the profile's own location is used. Any
                        ' failure, such as an unknown name or an empty profile table, marks the
                        ' record invalid.
                        If taBririnia.GetLocationEnable(Fields(0)) Then
                            Loc = taBririnia.GetLocation(Fields(0))
                            LocationPtr = CDbl(taLocation.GetidxByName(Loc.Trim()))
                        Else
                            LocationPtr = CDbl(dtProfile.Rows(0).Item("ptrLocation"))
                        End If
                    Catch
                        Invalid_F = True

                    End Try


                    ' If Valid Data continue
                    If Not Invalid_F Then
                        'Check for dupe
                        Dim Cnt1 As Integer = 0
                        ' The lookup goes by date, status and profile in the saved table. Rows
                        ' added earlier in this run are only in dtTrans until the final Update, so
                        ' it does not see them.
                        Cnt1 = CInt(taTrans.GetDuplicateTransCount(TransDate, Status, ProfilePtr))
                        If Cnt1 = 0 Then
                            drProfile = dtTrans.NewRow
                            With drProfile
                                ' Each new row gets a freshly generated primary key.
                                .Item("idxTransaction") = TPUtilityMod.TPGENPRIMARYKEY
                                .Item("TransDate") = TransDate
                                .Item("CalcAsTransDate") = TransDate
                                .Item("Status") = Status
                                .Item("TransType") = TTypeV
                                .Item("Note") = ""
                                .Item("ptrAccessUser") = tpLogin.IdxUser
                                .Item("ptrProfile") = dtProfile.Rows(0).Item("idxProfile")
                                .Item("ptrLocation") = LocationPtr
                                .Item("ptrShift") = dtProfile.Rows(0).Item("ptrShift")
                                .Item("ptrCompany") = dtProfile.Rows(0).Item("ptrCompany")
                                .Item("ptrDepartment") = dtProfile.Rows(0).Item("ptrDepartment")
                                .Item("TransTotal") = TP_TotalValues.Dash
                                .Item("DailyTotal") = TP_TotalValues.Dash
                                .Item("WeekTotal") = TP_TotalValues.Dash
                                .Item("RunningTotal") = TP_TotalValues.Dash
                                .Item("AutoLunchValue") = TP_TotalValues.Dash
                                .Item("ModifiedDate") = Date.Now
                                .Item("Inserted") = False
                                .Item("DollarAmount") = 0
                                .Item("TimeAmount") = 0
                                .Item("StationName") = SerN
                                ' CalcAsTransDate is replaced by the raw date and time text.
                                ' Snap-to, if enabled, and then rounding both work from this
                                ' value, so this order must hold.
                                .Item("CalcAsTransDate") = Fields(3) + " " + Fields(4)
                                .Item("Snapped") = False
                                ' Shift Info
                                dtShift = taShift.GetDataByIdx(CDec(dtProfile.Rows(0).Item("ptrShift")))
                                ' The profile's shift must exist. An empty shift table throws
                                ' here, and the inner Catch counts the record as invalid.
                                drShift = dtShift.Rows(0)
                                If CBool(dtProfile.Rows(CInt(0)).Item("SnapToEnable")) Then
                                    ' Snap-to is applied only when the profile enables it, using
                                    ' the status, the punch time and the shift row.
                                    .Item("CalcAsTransDate") = TPResolveSnapTo2(Status, TransDate, .Item("Snapped"), drShift)
                                End If   '     End of SnapTo
                                ' Rounding
                                Dim CompanyPtr As Double
                                Dim Rounding As Integer
                                Dim Rounding_Minutes As Integer
                                CompanyPtr = CDbl(dtProfile.Rows(0).Item("ptrCompany"))
                                Rounding = CInt(taCompany.GetRoundType(CDec(CompanyPtr)))
                                Rounding_Minutes = CInt(taCompany.GetRoundingMinutes(CDec(CompanyPtr)))
                                ' The company's rounding type and minutes are always applied last,
                                ' to the snapped or unsnapped CalcAsTransDate.
                                .Item("CalcAsTransDate") = TPRound(CDate(.Item("CalcAsTransDate")), CStr(Status), Rounding, Rounding_Minutes)

                                ' On-time status is judged from the raw TransDate, not the rounded
                                ' time. The result passes through the shared tpOntime_Values.
                                tpOntime_Values = TPResolveOnTime2(Status, CDate(.Item("TransDate")), drShift)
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
                            End With
                            ' The row is only staged here. It reaches the database in the Update
                            ' after the loop.
                            dtTrans.Rows.Add(drProfile)
                            Valid_Count += 1
                            drProfile = Nothing
                        Else
                            ' A match already in the database counts as a duplicate and is not
                            ' added.
                            Duplicate_Count += 1
                        End If

                    Else
                        ' Invalid UserID
                        If Not OrphanFile_F Then
                            Invalid_Count += CInt(1)
                            Dim Response As Integer = CInt(MsgBox("The User ID associated with the following transaction does not match a profile in ZalvaRex Central." + vbCrLf + vbCrLf + _
                                 "User ID: " + Fields(2) + vbCrLf + "Date/Time:  " + Fields(3) + " " + Fields(4) + vbCrLf + vbCrLf + "Do you want to cancel this operation?" + vbCrLf + vbCrLf + _
                                 "If you select 'Yes' no transactions will be imported or lost.  You can then create a profile in ZalvaRex Central with the above User ID " + _
                                 "and try importing the transactions again." + vbCrLf + vbCrLf + "If you select 'No' than this transaction will be ignored.", CType(MsgBoxStyle.Critical + MsgBoxStyle.YesNo, MsgBoxStyle)))
                            ' Yes returns at once and skips the final Update, so rows staged from
                            ' this file are not saved. The counters keep what they gathered.
                            If Response = (CType(MsgBoxResult.Yes, Integer)) Then
                                Return CBool(False)
                            End If
                            ' On No, the raw record is appended to Orphan\VOrphans.tmp under the
                            ' Bririnia data folder. Any file error is swallowed, so the import
                            ' goes on.
                            Try
                                If Not Directory.Exists(TPDataPath.Root + "Bririnia") Then
                                    Directory.CreateDirectory(TPDataPath.Root + "\Bririnia")
                                End If
                                If Not Directory.Exists(TPDataPath.Root + "Bririnia\Orphan") Then
                                    Directory.CreateDirectory(TPDataPath.Root + "\Bririnia\Orphan")
                                End If

                                System.IO.File.AppendAllText(TPDataPath.Root + "Bririnia\Orphan\VOrphans.tmp", V_Record + vbCrLf)
                            Catch
                            End Try
                            Invalid_F = False
                        Else
                            ' A "/" record ends here. Both flags are cleared, and no count or
                            ' prompt follows.
                            OrphanFile_F = False
                            Invalid_F = False
                        End If
                    End If
                Catch

                    ' Any exception inside one record, such as too few fields or a failed
                    ' conversion, counts it invalid and moves on without a prompt. OrphanFile_F is
                    ' not cleared here.
                    Invalid_Count += CInt(1)
                    Invalid_F = False
                End Try
            Next

            ' All new rows are written in this single call. A failure here falls to the outer
            ' Catch.
            taTrans.Update(CType(dtTrans, alvovexData.tblTransactionsDataTable))

            Return CBool(True)
        Catch
            ' Failures outside the per-record Try, such as reading the file, loading the table or
            ' saving, end here.
            MsgBox("Importing transactions failed!" + vbCrLf + vbCrLf + _
                   "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            Return CBool(False)
        End Try
    End Function
    ''' <summary>
    ''' Maps the status text to a punch direction and a transaction type through the ByRef
    ''' arguments. For example, "2" gives TP_In with DemandPunch and returns True. Matching is on
    ''' exact text, so " 1" falls to Case Else.
    ''' </summary>
    Public Function GetBririniaTransStatus(ByVal V As String, ByRef Status As Integer, ByRef TTypeV As Integer) As Boolean
        Dim vStatus As Integer
        Dim vTType As Integer
        Dim ValidDate_F As Boolean
        ValidDate_F = True

        Select Case V
            Case CStr(CType(0, Integer))
                'Start
                vStatus = CType(TPOld.TP_In, Integer)    'Punch in
                vTType = CType(TPUtilityMod.TP_Transactions.EventPunch, Integer)
            Case CStr(CType(1, Integer))
                'Stop
                vStatus = CType(TPOld.TP_Out, Integer)   'Punch out
                vTType = CType(TPUtilityMod.TP_Transactions.EventPunch, Integer)
            Case CStr(CType(2, Integer))
                vStatus = CType(TPOld.TP_In, Integer)   'Punch in
                vTType = CType(TPUtilityMod.TP_Transactions.DemandPunch, Integer)
            Case CStr(CType(3, Integer))
                vStatus = CType(TPOld.TP_Out, Integer)  'Punch Out
                vTType = CType(TPUtilityMod.TP_Transactions.DemandPunch, Integer)
            ' Any unlisted value becomes an out event punch. Only "/" also makes the result False,
            ' which the importer uses to skip the record.
            Case Else
                If V = "/" Then
                    ValidDate_F = False
                End If
                vStatus = CType(TPOld.TP_Out, Integer)  'Punch Out
                vTType = CType(TPUtilityMod.TP_Transactions.EventPunch, Integer)
        End Select
        Status = CType(vStatus, Integer)
        TTypeV = CType(vTType, Integer)

        Return ValidDate_F
    End Function

    ''' <summary>
    ''' Moves a file into Bririnia\Archive under the data root by copying it and then deleting it.
    ''' Nothing happens if the file is absent, and I/O errors pass to the caller.
    ''' </summary>
    Public Sub tpArchiveBririniaFile(ByVal FN As String)
        Dim ArchFN As String
        ArchFN = TPDataPath.Root + "Bririnia"
        If IO.File.Exists(FN) Then
            If Not IO.Directory.Exists(ArchFN) Then
                IO.Directory.CreateDirectory(ArchFN)
            End If
            ArchFN += "\Archive"
            If Not IO.Directory.Exists(ArchFN) Then
                IO.Directory.CreateDirectory(ArchFN)
            End If
            ArchFN = ArchFN + "\" + IO.Path.GetFileName(FN)
            ' The timestamp goes before the last four characters, which are taken to be the
            ' extension. For example, V100.txt becomes "V100 (yyyy-MM-dd HHmm).txt" with the
            ' current time filled in.
            ArchFN = ArchFN.Substring(0, ArchFN.Length - 4) + " (" + Format(Now, "yyyy-MM-dd HHmm") + ")" + ArchFN.Substring(ArchFN.Length - 4, 4)
            FileCopy(FN, ArchFN)
            IO.File.Delete(FN)
        End If

    End Sub

    ''' <summary>
    ''' Creates ArchPath and its Archive subfolder, then moves F there under a timestamped name. The
    ''' result is True whenever the function returns normally, and a failed move is swallowed.
    ''' </summary>
    Public Function ArchiveFile(ByVal F As String, ByVal ArchPath As String) As Boolean
        Dim FN As String
        ArchiveFile = True
        If Not IO.Directory.Exists(ArchPath) Then
            IO.Directory.CreateDirectory(ArchPath)
        End If
        ArchPath += "\Archive"
        If Not IO.Directory.Exists(ArchPath) Then
            IO.Directory.CreateDirectory(ArchPath)
        End If
        FN = IO.Path.GetFileName(F)
        ' "Trans-" is removed wherever it appears, and the timestamp is put in front. For example,
        ' Trans-0042.txt becomes "yyyy-MM-dd HHmm-0042.txt".
        FN = FN.Replace("Trans-", "")
        FN = Date.Now.ToString("yyyy-MM-dd HHmm") + "-" + FN
        ' An earlier archive with the same minute-level name is deleted so that the move does not
        ' collide with it.
        If IO.File.Exists(ArchPath + "\" + FN) Then
            IO.File.Delete(ArchPath + "\" + FN)
        End If
        Try
            IO.File.Move(F, ArchPath + "\" + FN)
        Catch
        End Try
    End Function

#End Region

#Region "Clock Functions"

    ''' <summary>
    ''' Runs only when tpService_F is set, and it needs the service paths in tpSysInfo. It clears
    ''' stale replies and queues a connection-check command for the service.
    ''' </summary>
    Public Function tpCheckNetConnection() As Boolean

        Dim S As String
        Dim JB As String
        Dim FL() As String
        Dim UpdatePath As String


        If tpService_F Then
            ' The reply for job 000000 is deleted first, so that an old reply is not read as the
            ' answer to this check.
            UpdatePath = IO.Path.Combine(tpSysInfo.NetResponsePath, "000000Response.txt")
            If IO.File.Exists(UpdatePath) Then
                IO.File.Delete(UpdatePath)
            End If
            UpdatePath = IO.Path.Combine(tpSysInfo.ServicePath, "Bririnia\Connection\")
            ' Each file starting with V in the connection folder is deleted. A file that cannot be
            ' deleted is skipped.
            FL = IO.Directory.GetFiles(UpdatePath, "V*")
            For Counter1 As Integer = 0 To FL.GetUpperBound(0)
                Try
                    IO.File.Delete(FL(Counter1))
                Catch
                End Try
            Next

            S = "CONNECTION CHECK" + vbTab
            JB = "000000"
            S += "0.0.0.0" + vbTab
            tpWriteNetCommandFile(CStr(JB), CStr(S))

        End If

    End Function
#End Region

#Region "Global Functions"

    ''' <summary>
    ''' Trims every item and keeps the first occurrence of each trimmed value, in input order. For
    ''' example, {"a", " a", "b"} gives {"a", "b"}, and an empty input gives an empty array.
    ''' Contains scans the list each time, so the cost grows with the square of the count.
    ''' </summary>
    Public Function RemoveDuplicates(ByVal items() As String) As String()
        Dim noDups As New ArrayList()
        For i As Integer = 0 To items.Length - 1
            If Not noDups.Contains(items(i).Trim()) Then
                noDups.Add(items(i).Trim())
            End If
        Next
        Dim uniqueItems(noDups.Count - 1) As String
        noDups.CopyTo(uniqueItems)
        Return uniqueItems
    End Function


    ''' <summary>
    ''' Reads the shared counters without resetting them, so callers must zero them before an import
    ''' if they want per-run totals.
    ''' </summary>
    Public Sub DisplayImportResults()
        If (Invalid_Count = CInt(0)) And (Valid_Count = CInt(0)) And (Duplicate_Count = CInt(0)) Then
            MsgBox("There are no transactions to import.", MsgBoxStyle.Information)
            Return
        End If
        ' The short message is used only when nothing was dropped. Otherwise all three counts are
        ' shown.
        If (Invalid_Count = CInt(0)) And (Duplicate_Count = CInt(0)) Then
            MsgBox(CStr(Valid_Count) + " transactions were imported successfully!", MsgBoxStyle.Information)
            Return
        End If
        MsgBox(CStr(Duplicate_Count) + " Duplicate transactions were removed" + vbCrLf + CStr(Invalid_Count) + _
               " Orphan transactions were ignored" + vbCrLf + vbCrLf + CStr(Valid_Count) + " transactions were imported successfully!", MsgBoxStyle.Information)
    End Sub

#End Region

#Region "Bririnia Network"
    ''' <summary>
    ''' Sends the current local time to one clock through a command file, then waits for a reply.
    ''' All errors are swallowed.
    ''' </summary>
    Public Function tpBririniaNetSetDateTime(ByVal SN As String)

        Dim S As String

        S = "SET DATE/TIME" + vbTab
        ' The serial is reduced to the job ID used for the command file name by removing every
        ' "4520" and every hyphen. For example, "4520-00123" becomes "00123".
        SN = SN.Replace("4520", "")
        SN = SN.Replace("-", "")

        Try
            S += Now.ToString("yyyy-MM-dd HH:mm")
            TimeOut_F = False

            If tpWriteNetCommandFile(SN, S) Then
                ' Gotit_F is cleared before waiting, and tpTimeOut(10000) returning True means no
                ' reply arrived, which raises the warning.
                Gotit_F = False
                If tpTimeOut(10000) Then
                    MsgBox("Timed out!  The Bririnia Service is either not running or this particular clock is not connected.", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch

        End Try
    End Function

    ''' <summary>
    ''' Builds the folders Bririnia\Service\Command and Bririnia\Service\Response under D. On
    ''' success it stores the derived paths in tpSysInfo and saves D to the current user's registry.
    ''' </summary>
    Public Function CreateServiceDirectory(ByVal D As String) As Boolean
        Try

            ' ServicePath is set before any folder is created, so it stays changed even when this
            ' returns False.
            tpSysInfo.ServicePath = D
            If Not Directory.Exists(D) Then
                Directory.CreateDirectory(D)
            End If
            D = IO.Path.Combine(D, "Bririnia")
            If Not Directory.Exists(D) Then
                Directory.CreateDirectory(D)
            End If
            D = IO.Path.Combine(D, "Service")
            If Not Directory.Exists(D) Then
                Directory.CreateDirectory(D)
            End If
            Dim D1 As String = IO.Path.Combine(D, "Command")
            If Not Directory.Exists(D1) Then
                Directory.CreateDirectory(D1)
            End If
            D1 = IO.Path.Combine(D, "Response")
            If Not Directory.Exists(D1) Then
                Directory.CreateDirectory(D1)
            End If
        Catch
            ' On failure NetCommandPath, NetResponsePath and the registry entry are left as they
            ' were.
            Return False
        End Try
        ' Both paths end with a separator, so callers can append file names directly.
        tpSysInfo.NetCommandPath = IO.Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Command\")
        tpSysInfo.NetResponsePath = IO.Path.Combine(tpSysInfo.ServicePath, "Bririnia\Service\Response\")
        CreateRegistryPathKeys("Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", CStr("CurrentUser"))
        tpSetRegEntry(CStr("CurrentUser"), "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin", "ServicePath", tpSysInfo.ServicePath)
        Return True
    End Function

    ''' <summary>
    ''' Reads the first CSV line of the user's cloud file into User. It returns False if the file is
    ''' missing or any field is absent or will not convert. Fields set before such a failure stay
    ''' set in the ByRef User.
    ''' </summary>
    Public Function tpGetUserCloudRecordByUserID(ByVal UID As String, ByRef User As tpRemoteUser_Rec) As Boolean
        Dim F As String
        Dim x() As String
        Dim TD As String

        tpGetUserCloudRecordByUserID = False

        ' The user ID is left-padded with zeros to four characters, so "7" gives 0007.csv, while
        ' longer IDs are kept whole.
        F = UID.PadLeft(4, CChar("0")) + ".csv"
        F = IO.Path.Combine(tpCloudPath.Root, F)
        ' The profile list takes the users' files by "*.CSV", and file names here keep their case.
        If Not File.Exists(F) Then F = IO.Path.ChangeExtension(F, ".CSV")

        If File.Exists(F) Then
            Try
                Dim MyReader As New FileIO.TextFieldParser(F)
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.Delimiters = New String() {","}
                MyReader.HasFieldsEnclosedInQuotes = True

                Try
                    ' ReadFields returns Nothing on an empty file, so the indexing below throws
                    ' and the result is False.
                    x = MyReader.ReadFields()
                    User.Status = CInt(x(0))
                    User.DisplayName = x(1)
                    User.UserID = CInt(x(2))
                    User.iButton = x(3)
                    TD = x(4)
                    If IsDate(TD) Then
                        User.TransDate = CDate(TD)
                    Else
                        ' A date that will not parse is replaced by a fixed fallback date rather
                        ' than failing the read.
                        User.TransDate = CDate("Jan 1, 2000")
                    End If

                    User.RegTotal = x(5)
                    User.OT1Total = x(6)
                    User.OT2Total = x(7)
                    User.OT3Total = x(8)
                    User.PR4Total = x(9)
                    User.PR5Total = x(10)
                    User.PR6Total = x(11)
                    User.CompanyName = x(12)
                    User.LocationName = x(13)
                    User.DeptName = x(14)
                    User.ShiftName = x(15)
                    User.PayTypeName = x(16)
                    User.StationName = x(17)
                    User.List7 = x(18)
                    User.IDEnable = CBool(x(19))
                    ' Check4 is written from field 20 and again from field 22, so it ends up
                    ' holding field 22.
                    User.Check4 = CBool(x(20))
                    User.Check3 = CBool(x(21))
                    User.Check4 = CBool(x(22))
                    User.Check5 = CBool(x(23))
                    User.Check6 = CBool(x(24))
                    User.Check7 = CBool(x(25))
                    User.GPSx = x(26)
                    User.GPSy = x(27)
                    ' OTQualify defaults to 1 and is read from a 29th field only when the line has
                    ' one.
                    User.OTQualify = CInt(1)

                    If x.Count > 28 Then
                        User.OTQualify = CInt(x(28))
                    End If

                Catch ex As Exception
                    Return False
                End Try

                MyReader.Close()
            Catch ex As Exception
                Return False
            End Try

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Takes a full file path and reads the same first-line layout as the cloud reader, but only
    ''' the first 28 fields. User.OTQualify is left unchanged.
    ''' </summary>
    Public Function tpGetUserPhoneRecordByUserID(ByVal F As String, ByRef User As tpRemoteUser_Rec) As Boolean
        Dim x() As String
        Dim TD As String

        tpGetUserPhoneRecordByUserID = False

        If File.Exists(F) Then
            Try
                Dim MyReader As New FileIO.TextFieldParser(F)
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.Delimiters = New String() {","}
                MyReader.HasFieldsEnclosedInQuotes = True

                Try
                    x = MyReader.ReadFields()
                    User.Status = CInt(x(0))
                    User.DisplayName = x(1)
                    User.UserID = CInt(x(2))
                    User.iButton = x(3)
                    TD = x(4)
                    If IsDate(TD) Then
                        User.TransDate = CDate(TD)
                    Else
                        ' An unparsable date gets the same fixed fallback as in the cloud reader.
                        User.TransDate = CDate("Jan 1, 2000")
                    End If

                    User.RegTotal = x(5)
                    User.OT1Total = x(6)
                    User.OT2Total = x(7)
                    User.OT3Total = x(8)
                    User.PR4Total = x(9)
                    User.PR5Total = x(10)
                    User.PR6Total = x(11)
                    User.CompanyName = x(12)
                    User.LocationName = x(13)
                    User.DeptName = x(14)
                    User.ShiftName = x(15)
                    User.PayTypeName = x(16)
                    User.StationName = x(17)
                    User.List7 = x(18)
                    User.IDEnable = CBool(x(19))
                    User.Check4 = CBool(x(20))
                    User.Check3 = CBool(x(21))
                    ' As in the cloud reader, field 22 overwrites the Check4 value taken from
                    ' field 20.
                    User.Check4 = CBool(x(22))
                    User.Check5 = CBool(x(23))
                    User.Check6 = CBool(x(24))
                    User.Check7 = CBool(x(25))
                    User.GPSx = x(26)
                    User.GPSy = x(27)
                Catch ex As Exception
                    Return False
                End Try

                MyReader.Close()
            Catch ex As Exception
                Return False
            End Try

        Else
            Return False
        End If

        Return True
    End Function

#End Region

End Module
