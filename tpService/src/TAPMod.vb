' Imports punch files from per-station subfolders of BririniaMod.TapPath and saves them as
' transactions. GetTapTransFromCloud builds a TapStnRec for each folder from its serial number and
' Properties file, then passes each file that IsTapDataFile accepts to
' RecordTapTransactionsFromCloud. The importer finds each user by the first 12 characters of a
' 14-character iButton field and sets status, time and location. It then skips punches already
' stored, saves in one Update, recalculates touched profiles and archives the file. Only lines
' with at least three fields are used, and a failed profile lookup ends the whole file.
Imports System.IO

Module TapMod

    ''' <summary>
    ''' Tap station settings from the Properties file. NoTrans and Visible have no key in
    ''' GetTapCloudProperties and keep their defaults.
    ''' </summary>
    Structure TapStnRec
        Dim Name As String
        Dim CompanyName As String
        Dim Location As String
        Dim SN As String
        Dim MfgDate As String
        Dim Version As String
        Dim NoTrans As Integer
        Dim Visible As Boolean
        Dim SyncTime As Boolean
        Dim EnablePassword As Boolean
        Dim EnableLocation As Boolean
        Dim SecureTrans As Boolean
    End Structure


    Public Sub GetTapTransFromCloud()

        Dim DirList() As String
        Dim TapKey As String
        Dim tapKeyS As String
        Dim i As Integer
        Dim TapStn As TapStnRec
        Dim TransferList() As String
        Dim n As Integer

        Try

            TapKey = "0"
            tapKeyS = ""

            DirList = Directory.GetDirectories(BririniaMod.TapPath)

            For i = 0 To DirList.GetUpperBound(0)

                BririniaMod.WritetpActivityFile("GetTapTransFromCloud: Dir: " & DirList(i), False)

                TapKey = System.IO.Path.GetFileName(DirList(i))
                ' Drops the three-character folder prefix, e.g. tap12345 gives 12345, which
                ' becomes the starting serial number. A shorter name throws and ends the scan.
                TapKey = TapKey.Substring(3)

                ' Reset for each folder. The Properties result is ignored, so a folder without
                ' that file is still imported with only SN set.
                TapStn = Nothing
                TapStn.SN = TapKey
                GetTapCloudProperties(TapStn)

                TransferList = Directory.GetFiles(DirList(i))
                For n = 0 To TransferList.GetUpperBound(0)

                    If IsTapDataFile(TransferList(n)) Then

                        BririniaMod.WritetpActivityFile("GetTapTransFromCloud: File: " & TransferList(n), False)

                        ' The result is not checked. A file that fails before archiving is left in
                        ' place for a later scan, where the duplicate check skips punches already
                        ' saved.
                        RecordTapTransactionsFromCloud(TransferList(n), TapStn)

                    End If

                Next

            Next

        Catch ex As Exception
            ' Any exception stops the remaining folders for this scan.
            BririniaMod.WritetpActivityFile("fswCloudTap: ERROR: " & ex.Message, True)
        End Try

    End Sub

    Public Function IsTapDataFile(ByVal F As String) As Boolean

        Dim FN As String

        IsTapDataFile = False

        FN = System.IO.Path.GetFileName(F)

        ' Exact-case match on the file name only.
        If FN.Contains("Trans-tap") Then
            Return True
        End If

    End Function

    ''' <summary>
    ''' Reads TapPath\tap&lt;serial&gt;\Properties into TapStn and returns True when that file
    ''' exists; otherwise the function ends with its default False. A missing TapPath returns
    ''' Nothing, which also reads as False.
    ''' </summary>
    Public Function GetTapCloudProperties(ByRef TapStn As TapStnRec) As Boolean

        Dim F As String
        Dim sTemp As String()
        Dim s0 As String
        Dim s1 As String
        Dim i As Integer
        Dim n As Integer
        Dim TapSN As String

        If System.IO.Directory.Exists(BririniaMod.TapPath) = False Then Return Nothing

        ' Every occurrence of the text 2880- is removed from the serial before the folder name is
        ' built, so SN must be set by the caller; a SERIAL NUMBER line can then overwrite it.
        TapSN = TapStn.SN.Replace("2880-", "")

        F = System.IO.Path.Combine(BririniaMod.TapPath, "tap" & TapSN & "\Properties")

        If System.IO.File.Exists(F) Then

            sTemp = BririniaMod.tpReadSecureFile(F)

            For i = 0 To sTemp.GetUpperBound(0)
                n = sTemp(i).IndexOf(":")
                ' Any colon after the first character splits key and value, and each value is
                ' trimmed when stored. Boolean keys convert as VB does, so text other than True,
                ' False or a number throws to the caller.
                If n > 0 Then
                    s0 = sTemp(i).Substring(0, n)
                    s0 = s0.Trim
                    s1 = sTemp(i).Substring(n + 1)
                    Select Case s0
                        Case "SERIAL NUMBER"
                            TapStn.SN = s1.Trim
                        Case "NAME"
                            TapStn.Name = s1.Trim
                        Case "COMPANY NAME"
                            TapStn.CompanyName = s1.Trim
                        Case "VERSION"
                            TapStn.Version = s1.Trim
                        Case "MFG DATE"
                            TapStn.MfgDate = s1.Trim
                        Case "LOCATION"
                            TapStn.Location = s1.Trim
                        Case "ENABLE LOCATION"
                            TapStn.EnableLocation = s1.Trim
                        Case "SECURE"
                            TapStn.SecureTrans = s1.Trim
                        Case "SYNC TIME"
                            TapStn.SyncTime = s1.Trim
                        Case "ENABLE PASSWORD"
                            TapStn.EnablePassword = s1.Trim
                    End Select
                End If
            Next

            Return True

        End If

    End Function

    ''' <summary>
    ''' Imports one tap punch file. If anything in the Try throws, the message is logged and False
    ''' returned, and no punch from the file is saved unless the Update had already run.
    ''' </summary>
    Public Function RecordTapTransactionsFromCloud(ByVal F As String, ByVal TapStn As TapStnRec) As Boolean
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

        ' Indexed by UserID, with -1 meaning untouched, so each profile met in the file is
        ' recalculated once after the save.
        Dim UserProfileIDNums(10000) As Double

        Dim File(0) As String
        Dim TransRec As String
        Dim LastTransRec As String
        Dim tp() As String
        Dim Stat As Integer
        Dim tmp As String


        invalidUserID = False

        Try

        daTrans.Connection.ConnectionString = My.Settings.tpDataConnectionString

        dtTrans = daTrans.GetData

        daP.Connection.ConnectionString = My.Settings.tpDataConnectionString

            For n = 0 To 10000
                UserProfileIDNums(n) = -1
            Next

            RecordTapTransactionsFromCloud = True

            '-- read records from the text file

            If System.IO.Path.GetExtension(F) = ".csv" Then
                ' Only a lower-case .csv extension is read as plain lines.
                File = System.IO.File.ReadAllLines(F)
            Else
                File = BririniaMod.tpReadSecureFile(F)
            End If

            ' An empty file is neither deleted nor archived, and the function still returns True,
            ' so the file is read again on every scan.
            If File.GetUpperBound(0) >= 0 Then

                TransRec = ""
                LastTransRec = ""

                For n = 0 To File.GetUpperBound(0)

                    '-- break up the record
                    TransRec = File(n).ToString

                    '-- Pocket PCs seem to send CR & LF, the newline has to be removed from the end of the record
                    TransRec = Trim_CRLF(TransRec)

                    tp = TransRec.Split(",")

                    ' Lines with fewer than three fields, including blank ones, are skipped
                    ' without creating a row.
                    If tp.GetUpperBound(0) >= 2 Then

                        drNewTrans = dtTrans.NewRow()

                        '** check UserID
                        If tp(1).Length = 14 Then
                            ' Only a user field of exactly 14 characters gets here, and its first
                            ' 12 are matched against the profile's iButton, e.g. ABCDEF12345678 is
                            ' looked up as ABCDEF123456. This block has no inner Try, so a
                            ' database error or a UserID outside 0 to 10000 ends the whole file in
                            ' the outer Catch.
                            tmp = tp(1).Substring(0, 12)
                            dtProfile = daP.GetDataByiButton(tmp)
                            If dtProfile.Rows.Count = 0 Then
                                invalidUserID = True
                            Else
                                drProfile = dtProfile.Rows(0)
                                dNewUserID = drProfile.Item("idxProfile")

                                tmp = drProfile.Item("UserID")
                                UserProfileIDNums(tmp) = dNewUserID
                            End If
                        Else
                            invalidUserID = True
                        End If

                        '** set Status
                        With drNewTrans

                            ' Text compare: OUT gives ClockOut, while IN and any other value give
                            ' ClockIn.
                            Select Case tp(0)
                                Case "OUT"
                                    .Item("Status") = TPStatus.ClockOut

                                Case "IN"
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

                            ' The flag covers one line only, because every invalid line reaches
                            ' the reset below. For valid lines, a TapStn.Location that is Nothing,
                            ' as with no LOCATION line, is treated as empty.
                            If invalidUserID = False Then

                                '* TransType
                                .Item("TransType") = TPTransTypeValue.Tap

                                ' * Station Name
                                .Item("StationName") = TapStn.Name

                                '* Location
                                If TapStn.Location Is Nothing OrElse TapStn.Location.Trim = "" Then

                                    .Item("ptrLocation") = drProfile.Item("ptrLocation")

                                Else

                                    ' The trimmed name is used both for the lookup and for the
                                    ' insert. A new location row is therefore created once and
                                    ' found by name on later lines. The insert is immediate and
                                    ' remains even if the file later fails.
                                    dtLoc = daLoc.GetDataByName(TapStn.Location.Trim)
                                    If dtLoc.Rows.Count > 0 Then
                                        .Item("ptrLocation") = dtLoc.Rows(0).Item("idxLocation")
                                    Else
                                        sLocKey = tpGENPRIMARYKEY()
                                        daLoc.InsertLocation(sLocKey, TapStn.Location.Trim, 2, False)
                                        .Item("ptrLocation") = sLocKey
                                    End If

                                End If

                                '** Remove duplicates
                                NoDups = 0

                                Try
                                    ' Only rows already in the database are counted. A failing
                                    ' query counts as zero, and the punch is kept.
                                    NoDups = daTrans.GetDuplicateTransCount(dTransDateTime, Stat, dNewUserID)
                                Catch
                                End Try

                                If NoDups = 0 Then
                                    FillTransRow(drNewTrans, drProfile)
                                    dtTrans.Rows.Add(drNewTrans)
                                End If

                            Else

                                invalidUserID = False

                            End If ' invalid userID

                        End With ' drNewTrans

                    End If

                Next

                ' One Update writes every accepted row. Profiles are recalculated and the file
                ' archived only after it succeeds.
                daTrans.Update(dtTrans)

                For n = 0 To 10000
                    If UserProfileIDNums(n) <> -1 Then
                        tpCalcProfile(UserProfileIDNums(n))
                    End If
                Next

                ' now archive the files
                tmp = TPDataPath.Root & "Tap"
                ArchiveFile(F, tmp)

                RecordTapTransactionsFromCloud = True

            End If

        Catch ex As Exception

            ' The error is logged here because the caller does not check the returned False.
            WritetpActivityFile("RecordTapTransactionsFromCloud: " & ex.Message, True)

            RecordTapTransactionsFromCloud = False

        End Try ' movetotrans

    End Function

End Module
