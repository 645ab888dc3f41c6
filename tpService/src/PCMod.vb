Imports System.IO

Module PCMod
    ''' <summary>
    ''' Station settings parsed from a PC folder's Properties file. HotKey, NoTrans, Visible,
    ''' EnableOnStartup and EnableiButtonPresenceOnly have no key in the parser below, so they keep
    ''' whatever value the caller gave them.
    ''' </summary>
    Structure PCStnRec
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
    ''' Imports one punch file from a PC clock folder and returns False when anything inside the Try
    ''' fails. If that happens before the Update below, no punch is saved and the file stays in the
    ''' folder for the next pass.
    ''' </summary>
    Public Function RecordPCTransactionsFromCloud(ByVal F As String, ByVal PCstn As PCStnRec) As Boolean
        'Given a transaction file received as a message, add it to the database

        Dim daTrans As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim dtTrans As alvovexData.tblTransactionsDataTable
        Dim daP As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim daLoc As New alvovexDataTableAdapters.tblLocationTableAdapter

        Dim drProfile As DataRow
        Dim drNewTrans As DataRow
        Dim dtLoc As DataTable
        Dim dtProfile As DataTable

        Dim dTransDateTime As DateTime
        Dim dNewUserID As Double

        Dim invalidUserID As Boolean

        Dim n As Integer

        Dim sLocKey As Double
        Dim NoDups As Integer

        ' Indexed by a profile's UserID value and holding its idxProfile, with -1 meaning
        ' untouched. A profile found for any line is recorded even if that line is later rejected
        ' or is a duplicate, so it is still recalculated after the save.
        Dim UserProfileIDNums(10000) As Double

        Dim File(0) As String
        Dim sFile(0) As String
        Dim TransRec As String
        Dim LastTransRec As String
        Dim tp() As String
        Dim Stat As Integer
        Dim tmp As String


        invalidUserID = False

        Try

        daTrans.Connection.ConnectionString = My.Settings.tpDataConnectionString

        ' New rows are created from this table and added to it, so the single Update after the
        ' loop writes the rows added here.
        dtTrans = daTrans.GetData

        daP.Connection.ConnectionString = My.Settings.tpDataConnectionString

            For n = 0 To 10000
                UserProfileIDNums(n) = -1
            Next

            ' Set before any file work, so both success paths end True; only the outer Catch turns
            ' it False.
            RecordPCTransactionsFromCloud = True

            '-- read records from the text file

            If System.IO.Path.GetExtension(F) = ".csv" Then
                ' The extension test is case-sensitive: only a lower-case .csv name is read as
                ' plain lines, and every other file goes through tpReadSecureFile.
                File = System.IO.File.ReadAllLines(F)
            Else
                File = BririniaMod.tpReadSecureFile(F)
            End If


            sFile = ExtremeMod.RemoveDuplicates(File)

            ' A file with no lines left is deleted outright, with no Update, recalculation or
            ' archive.
            If sFile.GetUpperBound(0) >= 0 Then

                TransRec = ""
                LastTransRec = ""

                For n = 0 To sFile.GetUpperBound(0)

                    '-- break up the record
                    TransRec = sFile(n).ToString

                    '-- Pocket PCs seem to send CR & LF, the newline has to be removed from the end of the record
                    TransRec = ExtremeMod.Trim_CRLF(TransRec)

                    If TransRec.Trim = "" Then Continue For

                    ' Fields are status, UserID and time in that order, e.g. 1,25,<time> is a
                    ' clock-in for UserID 25. A line with fewer than three fields fails when the
                    ' time is read, which ends the whole file in the outer Catch before anything
                    ' is saved.
                    tp = TransRec.Split(",")

                    drNewTrans = dtTrans.NewRow()

                    '** check UserID
                    Try

                        tmp = tp(1)
                        ' Any failure in this block marks the line invalid instead of aborting the
                        ' file. That includes a UserID that is not a number from 0 to 10000 and so
                        ' cannot index UserProfileIDNums.
                        dtProfile = daP.GetDataByUserID(tmp)
                        If dtProfile.Rows.Count = 0 Then
                            invalidUserID = True
                            ' Skips the profile assignment. drProfile may still hold an earlier
                            ' line's profile, but the invalid flag keeps it from being used for
                            ' this line.
                            GoTo cont
                        End If

                        drProfile = dtProfile.Rows(0)
                        dNewUserID = drProfile.Item("idxProfile")

                        tmp = drProfile.Item("UserID")
                        UserProfileIDNums(tmp) = dNewUserID

                    Catch

                        invalidUserID = True

                    End Try

cont:
                    '** set Status
                    With drNewTrans

                        ' tp(0) is compared with numbers, so it must be numeric text: 0 gives
                        ' ClockOut, while 1 and any other number give ClockIn.
                        Select Case tp(0)
                            Case 0
                                .Item("Status") = TPStatus.ClockOut
                            Case 1
                                .Item("Status") = TPStatus.ClockIn

                            Case Else
                                .Item("Status") = TPStatus.ClockIn
                        End Select

                        Stat = .Item("Status")

                        '* Date
                        If IsDate(tp(2)) Then
                            dTransDateTime = tp(2)
                            .Item("TransDate") = dTransDateTime
                            .Item("CalcAsTransDate") = dTransDateTime
                        Else
                            invalidUserID = True
                        End If

                        ' The flag covers one line only, because every invalid line reaches the
                        ' reset below. For valid lines, a station with no LOCATION line leaves
                        ' PCstn.Location Nothing, which is treated like an empty location.
                        If invalidUserID = False Then

                            '* TransType
                            .Item("TransType") = TPTransTypeValue.PC

                            ' * Station Name
                            .Item("StationName") = PCstn.Name

                            '* Location
                            If PCstn.Location Is Nothing OrElse PCstn.Location.Trim = "" Then

                                ' With no station location, the punch takes the location stored on
                                ' the user's profile.
                                .Item("ptrLocation") = drProfile.Item("ptrLocation")

                            Else

                                dtLoc = daLoc.GetDataByName(PCstn.Location)
                                If dtLoc.Rows.Count > 0 Then
                                    .Item("ptrLocation") = dtLoc.Rows(0).Item("idxLocation")
                                Else
                                    ' An unknown station location is inserted into the location
                                    ' table at once, outside the transaction Update, so it remains
                                    ' even if the file later fails. Later lines with the same name
                                    ' then find it by name instead of inserting it again.
                                    sLocKey = tpGENPRIMARYKEY()
                                    daLoc.InsertLocation(sLocKey, PCstn.Location, 2, False)
                                    .Item("ptrLocation") = sLocKey
                                End If

                            End If

                            '** Remove duplicates
                            NoDups = 0

                            Try
                                ' Counts stored transactions with the same time, status and
                                ' profile. Rows added earlier in this loop are not saved yet, so
                                ' they are not counted. A failing query leaves the count at zero
                                ' and the punch is kept.
                                NoDups = daTrans.GetDuplicateTransCount(dTransDateTime, Stat, dNewUserID)
                            Catch
                            End Try

                            If NoDups = 0 Then
                                ExtremeMod.FillTransRow(drNewTrans, drProfile)
                                dtTrans.Rows.Add(drNewTrans)
                            End If

                        Else

                            invalidUserID = False

                        End If ' invalid userID

                    End With ' drNewTrans

                Next

                ' All accepted rows are written together. If this throws, the outer Catch returns
                ' False and the file is neither archived nor removed.
                daTrans.Update(dtTrans)

                ' Each recorded profile is recalculated once, however many lines it had, and only
                ' after its punches are saved.
                For n = 0 To 10000
                    If UserProfileIDNums(n) <> -1 Then
                        tpCalcProfile(UserProfileIDNums(n))
                    End If
                Next

                ' now archive the files
                tmp = TPDataPath.Root & "PC"
                ExtremeMod.ArchiveFile(F, tmp)

                RecordPCTransactionsFromCloud = True

            Else
                System.IO.File.Delete(F)
            End If

        Catch

            RecordPCTransactionsFromCloud = False

        End Try ' movetotrans

    End Function


    ''' <summary>
    ''' Fills PStn from PCPath\pc&lt;ComputerName&gt;\Properties, whose lines are KEY: value pairs,
    ''' and returns True only when that file exists. A missing PCPath returns Nothing, which reads
    ''' as False, and fields with no matching key keep what the caller passed in.
    ''' </summary>
    Public Function GetPCClockCloudProperties(ByVal ComputerName As String, ByRef PStn As PCStnRec) As Boolean

        Dim F As String
        Dim sTemp As String()
        Dim s0 As String
        Dim s1 As String
        Dim i As Integer
        Dim n As Integer
        Dim IsAPCStation As Boolean = False

        If System.IO.Directory.Exists(BririniaMod.PCPath) = False Then Return Nothing

        F = System.IO.Path.Combine(BririniaMod.PCPath, "pc" & ComputerName & "\Properties")

        If System.IO.File.Exists(F) Then

            sTemp = BririniaMod.tpReadSecureFile(F)

            For i = 0 To sTemp.GetUpperBound(0)
                n = sTemp(i).IndexOf(":")
                ' n > 1 requires a key of at least two characters before the first colon. The
                ' value is everything after that colon, so it may contain further colons. Keys not
                ' listed below are ignored.
                If n > 1 Then
                    s0 = sTemp(i).Substring(0, n)
                    s0 = s0.Trim
                    s1 = sTemp(i).Substring(n + 1)
                    s1 = s1.Trim
                    Select Case s0
                        Case "COMPUTER NAME"
                            PStn.ComputerName = s1
                        Case "PRODUCT NUMBER"
                            PStn.ProductNumber = s1
                        Case "SERIAL NUMBER"
                            PStn.SerialNumber = s1
                        Case "DATE NUMBER"
                            PStn.DateNumber = s1
                        Case "VERSION NUMBER"
                            PStn.VersionNumber = s1
                        Case "CLIENT NUMBER"
                            PStn.ClientNumber = s1
                        Case "FIRST NAME"
                            PStn.FirstName = s1
                        Case "LAST NAME"
                            PStn.LastName = s1
                        Case "COMPANY NAME"
                            PStn.CompanyName = s1
                        Case "REGISTER DATE"
                            ' An unreadable register date is replaced by the current time, stored
                            ' as text.
                            If Not IsDate(s1) Then
                                PStn.RegisterDate = Now
                            Else
                                PStn.RegisterDate = s1
                            End If
                        Case "ENABLE ID ENTRY"
                            ' Boolean keys convert their text as VB does, so True, False or a
                            ' number work. Any other text throws out of this function, and in
                            ' GetPCTransFromCloud that ends the pass over all remaining folders.
                            PStn.EnableIDEntry = s1
                        Case "ENABLE IN OUT"
                            PStn.EnableInOut = s1
                        Case "ENABLE KEYPAD"
                            PStn.EnableKeypad = s1
                        Case "ENABLE MINIMIZE"
                            PStn.EnableMinimize = s1
                        Case "ENABLE PASSWORD"
                            PStn.EnablePassword = s1
                        Case "ENABLE VIEW TRANS"
                            PStn.EnableViewTransactions = s1
                        Case "ENABLE HOURS DISPLAY"
                            PStn.EnableHoursDisplay = s1
                        Case "ENABLE LOCATION"
                            ' An empty value leaves location disabled instead of failing the
                            ' Boolean conversion.
                            PStn.EnableLocation = False
                            If s1 <> "" Then PStn.EnableLocation = s1
                        Case "LOCATION"
                            PStn.Location = s1
                        Case "CLOCK NAME"
                            PStn.Name = s1
                        Case "DWP"
                            PStn.Password = s1
                        Case "SOFTWARE VERSION"
                            PStn.SoftwareVersion = s1
                        Case "SECURE"
                            PStn.Secure = s1
                    End Select
                End If
            Next

            IsAPCStation = True

        End If

        Return IsAPCStation

    End Function

    ''' <summary>
    ''' True when the file name alone, not its folder path, contains Trans-pc in that exact casing;
    ''' otherwise the default False is returned.
    ''' </summary>
    Public Function IsPCDataFile(ByVal F As String) As Boolean

        Dim FN As String

        IsPCDataFile = False

        FN = System.IO.Path.GetFileName(F)

        If FN.Contains("Trans-pc") Then
            Return True
        End If

    End Function
    Public Sub GetPCTransFromCloud()

        Dim DirList() As String
        Dim PCKey As String
        Dim pcKeyS As String
        Dim i As Integer
        Dim PCstn As PCStnRec
        Dim TransferList() As String
        Dim n As Integer

        Try

            PCKey = "0"
            pcKeyS = ""


            DirList = Directory.GetDirectories(BririniaMod.PCPath)

            For i = 0 To DirList.GetUpperBound(0)


                BririniaMod.WritetpActivityFile("fswCloudPC: Dir: " & DirList(i), False)

                PCKey = System.IO.Path.GetFileName(DirList(i))
                ' The first two characters of the folder name are dropped, matching the pc prefix
                ' that GetPCClockCloudProperties adds back, e.g. pcFRONTDESK gives FRONTDESK. A
                ' name shorter than two characters throws and ends the scan.
                PCKey = PCKey.Substring(2)

                ' Cleared so no setting from the previous station carries over. The Properties
                ' result is ignored, so a folder without that file is still imported with only
                ' ComputerName set.
                PCstn = Nothing
                PCstn.ComputerName = PCKey

                GetPCClockCloudProperties(PCKey, PCstn)

                TransferList = Directory.GetFiles(DirList(i))
                For n = 0 To TransferList.GetUpperBound(0)

                    If IsPCDataFile(TransferList(n)) Then

                        BririniaMod.WritetpActivityFile("fswCloudPC: File: " & TransferList(n), False)

                        ' The result is not checked here. A file whose import throws before
                        ' archiving is left in place and read again on a later scan, where the
                        ' duplicate check skips punches already saved.
                        RecordPCTransactionsFromCloud(TransferList(n), PCstn)

                    End If

                Next

            Next

        Catch ex As Exception
            ' Any exception, whether from listing folders or from reading properties, stops the
            ' remaining folders and is logged.
            BririniaMod.WritetpActivityFile("fswCloudPC: ERROR: " & ex.Message, True)
        End Try

    End Sub

End Module
