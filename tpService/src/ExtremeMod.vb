' Imports punch records from clock data files dropped in per-station cloud folders under XPath and
' saves them as transactions. GetExtremeTransFromCloud walks each numeric "X" station folder,
' fills an ExtremeStnRec from the station's Properties file, and passes each matching data file to
' RecordExtremeTransactionsFromCloud. That function parses each line, resolves the profile and
' location, and fills the remaining columns through FillTransRow. It saves all new rows in one
' Update, recalculates each profile it touched, and then moves the file into an Archive folder so
' it is not imported again.
Imports System.IO
Imports tpService.BririniaMod

Module ExtremeMod

    ''' <summary>
    ''' Holds one station's settings as read from its Properties file. Fields with no matching key
    ''' in that file keep whatever value the caller set.
    ''' </summary>
    Public Structure ExtremeStnRec
        Public Name As String
        Public SN As String
        Public CompanyName As String
        Public Location As String
        Public MfgDate As String
        Public Version As String
        Public ResetDate As String
        Public LastImportdate As String
        Public Head As Integer
        Public Tail As Integer
        Public Notes As String
        Public NoTrans As Integer
        Public Visible As Boolean
        Public EnableLocation As Boolean
    End Structure

    ''' <summary>
    ''' Accepts a path whose last 12 characters have 7 digits after the first character and also
    ''' contain "X" and ".DAT". For example, "...\X1234567.DAT" gives "1234567". The match is
    ''' case-sensitive, so a lowercase ".dat" extension is rejected. Paths shorter than 12
    ''' characters return False.
    ''' </summary>
    Function IsExtremeDataFile(F As String) As Boolean
        Dim Name As String
        If F.Length >= 12 Then
            Name = F.Substring(F.Length - 12, 12)
            Dim x As String = Name.Substring(1, 7)
            If IsNumeric(x) AndAlso Name.Contains(".DAT") AndAlso Name.Contains("X") Then Return True
        End If
        Return False
    End Function
    'Name formation is X9999999.dat
    Function RecordExtremeTransactionsFromCloud(F As String, XStn As ExtremeStnRec) As Boolean

        ' Each adapter gets the configured connection string before use. dTrans is loaded with the
        ' whole transactions table so that new rows can be added to it and saved in one Update.
        Dim daTrans As New alvovexDataTableAdapters.tblTransactionsTableAdapter
        Dim daProfile As New alvovexDataTableAdapters.tblProfileTableAdapter
        Dim daLocation As New alvovexDataTableAdapters.tblLocationTableAdapter

        Dim E As System.Data.DataTable
        Dim dTrans As System.Data.DataTable
        Dim R As System.Data.DataRow

        Dim dateTP As Date
        Dim ad As Date
        Dim iProfile As Double
        Dim iStatus As Integer

        Dim ErrFound As Boolean = False

        ' Indexed by UserID and holding that user's idxProfile. The -1 sentinel marks users with
        ' no punches in this file, so only touched profiles are recalculated after saving.
        Dim Profiles(10000) As Double
        Dim x As Integer
        For x = 0 To 10000
            Profiles(x) = -1
        Next
        Dim Mo As String = ""
        Dim Dy As String
        Dim Yr As String = ""

        Dim hr As String
        Dim tDate As String

        Dim oLoc As String
        Dim R0 As System.Data.DataRow
        Dim b As Boolean = True

        WritetpActivityFile("RecordExtremeTransactionsFromCloud: Called: ", True)

        daTrans.Connection.ConnectionString = My.Settings.tpDataConnectionString
        dTrans = daTrans.GetData()

        daProfile.Connection.ConnectionString = My.Settings.tpDataConnectionString

        daLocation.Connection.ConnectionString = My.Settings.tpDataConnectionString

        Try
            Dim LineArray() As String

            Dim i As Integer
            Dim A() As String
            Dim strRec As String

            A = File.ReadAllLines(F)
            ' Exact duplicate lines, compared after trimming, are dropped before parsing. The
            ' database duplicate check further down therefore only needs to catch punches already
            ' saved by an earlier import. An empty file returns True without archiving.
            LineArray = RemoveDuplicates(A) : b = True
            If LineArray.GetUpperBound(0) >= 0 Then
                Dim T_Date As String = ""
                Dim strTime As String = ""

                Mo = ""
                Dy = ""
                hr = ""
                Dim minutes As String = ""
                Dim seconds As String = ""

                For i = 0 To LineArray.GetUpperBound(0)
                    ' ErrFound is reset for every line, so one bad record skips only its own row.
                    R0 = dTrans.NewRow : ErrFound = False
                    With R0
                        strRec = LineArray(i) : strRec = Trim_CRLF(strRec)
                        ' Blank lines and lines containing a colon are not punch records and are
                        ' skipped.
                        If InStr(strRec, ":") = 0 AndAlso strRec <> "" Then
                            If strRec.Length = 22 Then ' we have leading 80 followed by a leading zero
                                Try
                                    ' The comparison and subtraction convert the two-character
                                    ' text to a number. A leading "8" flags the punch status (see
                                    ' DetermineStatus), and subtracting 80 recovers the month:
                                    ' "81" becomes 1. Non-numeric text throws here and is caught,
                                    ' which sets ErrFound.
                                    Mo = strRec.Substring(0, 2) : If Mo > 80 Then Mo = Mo - 80
                                    Dy = strRec.Substring(2, 2)
                                    Yr = strRec.Substring(4, 2)
                                    minutes = strRec.Substring(6, 2)
                                    hr = strRec.Substring(8, 2)
                                    seconds = "00"
                                Catch
                                    ErrFound = True
                                End Try
                            Else
                                ' The 24-character form carries seconds in characters 10–11 and
                                ' the 12-character user key in characters 12–23.
                                Try
                                    Mo = strRec.Substring(0, 2) : If Mo > 80 Then Mo = Mo - 80
                                    Dy = strRec.Substring(2, 2)
                                    Yr = strRec.Substring(4, 2)
                                    minutes = strRec.Substring(6, 2)
                                    hr = strRec.Substring(8, 2)
                                    seconds = strRec.Substring(10, 2)
                                Catch
                                    ErrFound = True
                                End Try
                            End If

                            iStatus = DetermineStatus(strRec)
                            .Item("Status") = iStatus
                            Try
                                ' The date is built as year/month/day followed by the text from
                                ' characters 6–7, then 8–9, then seconds, all padded to two
                                ' digits. If IsDate rejects the result, ErrFound skips the row, so
                                ' the stale dateTP assigned to ad below is never saved.
                                tDate = "20" & Yr.PadLeft(2, "0") & "/" & Mo.PadLeft(2, "0") & "/" & Dy.PadLeft(2, "0") & " " & minutes.PadLeft(2, "0") & ":" & hr.ToString().PadLeft(2, "0") & ":" & seconds.ToString().PadLeft(2, "0")
                                If IsDate(tDate) Then
                                    tDate = tpAdjustforDayLightSavings(tDate, 1)
                                    dateTP = tDate
                                Else
                                    ErrFound = True
                                End If
                                ad = dateTP
                                .Item("TransDate") = ad
                                .Item("CalcAsTransDate") = ad
                            Catch
                                ErrFound = True
                            End Try

                            Dim User As String
                            If strRec.Length = 22 Then
                                ' These Substring calls sit outside the inner Try blocks. A line
                                ' longer than 22 but shorter than 24 characters throws here, goes
                                ' to the outer Catch, fails the whole file and leaves it
                                ' unarchived.
                                User = strRec.Substring(10, 12)
                            Else
                                User = strRec.Substring(12, 12)
                            End If
                            'fetch data profile; if not found, then
                            E = daProfile.GetDataByiButton(User)
                            ' A user key with no matching profile skips the punch.
                            If E.Rows.Count = 0 Then
                                ErrFound = True
                            Else
                                R = E.Rows(0)
                                iProfile = R.Item("idxProfile")
                                Dim UserID As Integer = R.Item("UserID")
                                ' The profile is queued for recalculation even if the punch later
                                ' turns out to be a duplicate.
                                Profiles(UserID) = iProfile
                            End If

                            If Not ErrFound Then
                                .Item("TransType") = TPTransTypeValue.Extreme
                                .Item("StationName") = XStn.Name
                                ' A blank or missing location falls back to the profile's own
                                ' location.
                                If XStn.Location Is Nothing OrElse XStn.Location.Trim() = "" Then
                                    oLoc = ""
                                    .Item("ptrLocation") = R.Item("ptrLocation")
                                Else
                                    oLoc = XStn.Location
                                    ' A named location that does not exist yet is created with a
                                    ' freshly generated key, and the transaction points to it.
                                    E = daLocation.GetDataByName(oLoc)
                                    If E.Rows.Count > 0 Then
                                        .Item("ptrLocation") = E.Rows(0).Item("idxLocation")
                                    Else
                                        Dim dataPrimaryKey = TPGENPRIMARYKEY()
                                        daLocation.InsertLocation(dataPrimaryKey, XStn.Location, 2, False)
                                        .Item("ptrLocation") = dataPrimaryKey
                                    End If
                                End If

                                Dim dupTrans As Integer = 0
                                Try
                                    ' The duplicate test matches time, status and profile against
                                    ' saved rows. If the query fails, dupTrans stays 0 and the
                                    ' punch is added.
                                    dupTrans = daTrans.GetDuplicateTransCount(ad, iStatus, iProfile)
                                Catch
                                    ' No Dup Trans Found
                                End Try

                                If dupTrans = 0 Then
                                    ' FillTransRow reads TransDate and Status from R0, so both
                                    ' must already be set, as they are above.
                                    FillTransRow(R0, R)
                                    dTrans.Rows.Add(R0)
                                Else
                                    'this transaction was this clock and this profile and at this time
                                End If
                            Else
                                ErrFound = False
                            End If
                        End If
                    End With
                Next
                ' Only rows added in this run are new in dTrans, so Update inserts just those.
                daTrans.Update(dTrans)
                For x = 0 To 10000
                    ' tpCalcProfile runs after the Update, so recalculation sees the newly saved
                    ' punches.
                    If Profiles(x) <> -1 Then tpCalcProfile(Profiles(x))
                Next
                Dim s As String
                s = TPDataPath.Root & "Extreme"
                ' Archiving happens only after a successful save. When the Catch below runs, the
                ' file stays in place and is picked up again on the next scan.
                ArchiveFile(F, s)
                b = True
            End If
        Catch ex As Exception
            ' Any unhandled error in parsing, saving or recalculation shows this message and
            ' returns False.
            MsgBox("Importing transactions failed!" & vbCrLf & vbCrLf & "Collect data from the clock and try again.", MsgBoxStyle.Exclamation)
            b = False
        End Try

        Return b
    End Function


    ''' <summary>
    ''' Fills XStn in place from "KEY: value" lines in XPath\X&lt;SN&gt;\Properties, with any
    ''' "2830-" prefix removed from SN. It returns False when XPath or the file is missing and True
    ''' once the file has been read.
    ''' </summary>
    Function GetExtremeCloudProperties(ByRef XStn As ExtremeStnRec) As Boolean
        Dim tmp As Boolean = False
        Dim FullPath As String
        If Not Directory.Exists(XPath) Then Return False

        Dim SN As String = XStn.SN.Replace("2830-", "")

        FullPath = IO.Path.Combine(XPath, "X" & SN & "\Properties")
        'GetExtremeCloudProperties
        ' First I need to verify that I have a properties file
        ' Next, I need to read that file. It will lack Head and tail so I do not
        ' risk destroying the Head, Tail, and Notes fields of the XStn.

        If File.Exists(FullPath) Then
            Dim A() As String = BririniaMod.tpReadSecureFile(FullPath)
            Dim i As Integer
            Dim L, R As String, n As Integer

            For i = 0 To A.GetUpperBound(0)
                n = A(i).IndexOf(":")
                ' Only the first colon splits key from value, so values may contain colons. Lines
                ' with no colon, or with a colon in the first position, are ignored, as are
                ' unknown keys.
                If n > 0 Then
                    L = A(i).Substring(0, n) : L = L.Trim()
                    R = A(i).Substring(n + 1)

                    Select Case L
                        Case "SERIAL NUMBER"
                            ' SN is overwritten by the file's own serial number, when present.
                            XStn.SN = R.Trim()
                        Case "NAME"
                            XStn.Name = R.Trim()
                        Case "COMPANY NAME"
                            XStn.CompanyName = R.Trim()
                        Case "LOCATION"
                            XStn.Location = R.Trim()
                        Case "VERSION"
                            XStn.Version = R.Trim()
                        Case "MFG DATE"
                            XStn.MfgDate = R.Trim()
                        Case "RESET DATE"
                            XStn.ResetDate = R.Trim()
                        Case "LAST IMPORT"
                            XStn.LastImportdate = R.Trim()
                        Case "HEAD"
                            ' Head and Tail are converted from text to Integer. A non-numeric
                            ' value throws, and in GetExtremeTransFromCloud that ends the whole
                            ' scan.
                            XStn.Head = R.Trim()
                        Case "TAIL"
                            XStn.Tail = R.Trim()
                    End Select
                End If

            Next
            Return True
        End If

        Return tmp
    End Function

    ''' <summary>
    ''' Completes a new transaction row from the profile row. It sets keys and defaults, snaps and
    ''' rounds CalcAsTransDate, and records on-time status. The caller must already have set
    ''' TransDate, Status and CalcAsTransDate.
    ''' </summary>
    Sub FillTransRow(ByRef rowTrans As DataRow, rowPro As DataRow)
        Dim shiftStartDate As Date
        Dim ShiftStatus As Integer
        Dim daShifts As New alvovexDataTableAdapters.tblShiftTableAdapter
        Dim daCompany As New alvovexDataTableAdapters.tblCompanyTableAdapter
        Dim Dshift As DataTable
        Dim Rshift As DataRow
        Dim ptrCompany As Double

        daCompany.Connection.ConnectionString = My.Settings.tpDataConnectionString
        daShifts.Connection.ConnectionString = My.Settings.tpDataConnectionString

        With rowTrans
            .Item("idxTransaction") = TPGENPRIMARYKEY()
            .Item("Note") = ""
            .Item("ptrAccessUser") = 1
            .Item("ptrProfile") = rowPro.Item("idxProfile")
            .Item("ptrShift") = rowPro.Item("ptrShift")
            .Item("ptrCompany") = rowPro.Item("ptrCompany")
            .Item("ptrDepartment") = rowPro.Item("ptrDepartment")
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

            shiftStartDate = .Item("TransDate")
            ShiftStatus = .Item("Status")
            .Item("Snapped") = False
            'Calculate CalcAsTransDate
            Dshift = daShifts.GetDataByIdx(rowPro.Item("ptrShift"))
            ' Rows(0) assumes the profile's shift exists; a missing shift throws.
            Rshift = Dshift.Rows(0)
            ' Snapping applies only when the profile enables it. Otherwise CalcAsTransDate keeps
            ' the raw punch time set by the caller.
            If rowPro("SnapToEnable") Then .Item("CalcAsTransDate") = TPResolveSnapTo2(ShiftStatus, shiftStartDate, .Item("Snapped"), Rshift)
            ptrCompany = rowPro.Item("ptrCompany")
            Dim rt As Integer = daCompany.GetRoundingType(ptrCompany)
            Dim rm As Integer = daCompany.GetRoundingMinutes(ptrCompany)
            ' The company's rounding type and minutes are then applied to the value, whether
            ' snapped or not.
            .Item("CalcAsTransDate") = TPRound(.Item("CalcAsTransDate"), ShiftStatus, rt, rm)

            ' On-time status is measured from the raw TransDate, not the snapped or rounded time.
            ' The result goes through the shared tpOntime_Values variable.
            tpOntime_Values = TPResolveOnTime2(ShiftStatus, .Item("TransDate"), Rshift)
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


    ''' <summary>
    ''' Keeps the first occurrence of each trimmed line, in the original order. ArrayList.Contains
    ''' makes this quadratic in the line count. An empty input gives a zero-length array, since
    ''' Count - 1 is -1.
    ''' </summary>
    Function RemoveDuplicates(items() As String) As String()
        Dim noDupsAL As New ArrayList
        For x As Integer = 0 To items.Length - 1
            If Not noDupsAL.Contains(items(x).Trim()) Then
                noDupsAL.Add(items(x).Trim())
            End If
        Next
        Dim noDupsStringArray(noDupsAL.Count - 1) As String
        noDupsAL.CopyTo(noDupsStringArray)
        Return noDupsStringArray
    End Function

    ''' <summary>
    ''' Removes every CR and LF anywhere in the text, not only at the ends.
    ''' </summary>
    Function Trim_CRLF(strIn As String) As String
        If strIn <> "" Then
            strIn = strIn.Replace(vbLf, "")
            strIn = strIn.Replace(vbCr, "")
        End If
        Return strIn
    End Function

    ''' <summary>
    ''' Reads the first character as a digit: 8 or 9 (the month field plus 80) gives status 1, and
    ''' 0–7 gives 0. The caller only passes non-empty lines, since Substring would throw on an empty
    ''' string.
    ''' </summary>
    Function DetermineStatus(S As String) As Integer
        Dim stat As String = S.Substring(0, 1)
        Dim n As Integer = Asc(stat) - Asc("0")
        If n > 7 Then Return 1
        Return 0
    End Function


    Function tpAdjustforDayLightSavings(D As String, Direction As Integer) As String
        Dim tmp = D

        Return tmp
    End Function

    ''' <summary>
    ''' Moves F into ArchPath\Archive, creating both folders as needed. The name has "Trans-"
    ''' removed and gets a "yyyy-MM-dd HHmm-" prefix from the current time. An archived file of the
    ''' same name from the same minute is deleted first so the move does not collide. Move errors
    ''' are swallowed, and the result is always True.
    ''' </summary>
    Function ArchiveFile(F As String, ArchPath As String) As Boolean
        Dim tmp As Boolean = True
        Dim D As String

        If Not Directory.Exists(ArchPath) Then Directory.CreateDirectory(ArchPath)
        ArchPath &= "\Archive"
        If Not Directory.Exists(ArchPath) Then Directory.CreateDirectory(ArchPath)
        D = Path.GetFileName(F)
        D = D.Replace("Trans-", "")
        D = Now.ToString("yyyy-MM-dd HHmm") & "-" & D

        If (File.Exists(ArchPath & "\" & D)) Then
            File.Delete(ArchPath & "\" & D)
        End If

        Try

            File.Move(F, ArchPath & "\" & D)

        Catch
        End Try

        Return tmp
    End Function

    ''' <summary>
    ''' Scans every station folder under XPath. A folder counts as a station only if its name is
    ''' numeric once "X" is removed. Return values from the property read and the imports are not
    ''' checked. Any exception, including a missing XPath, stops the scan for all remaining folders
    ''' and is written to the activity file.
    ''' </summary>
    Sub GetExtremeTransFromCloud()

        WritetpActivityFile("GetExtremeTransFromCloud: IN: ", False)

        Try
            Dim StnNumber As String = "0", T As String = ""
            Dim Dirs() As String = System.IO.Directory.GetDirectories(XPath)
            Dim i As Integer, j As Integer
            Dim XStn As ExtremeStnRec

            For i = 0 To Dirs.GetUpperBound(0)
                WritetpActivityFile("fswCloudExtreme: Dir: " & Dirs(i), False)
                StnNumber = Path.GetFileName(Dirs(i)) : StnNumber = StnNumber.Replace("X", "")
                If IsNumeric(StnNumber) Then
                    ' A fresh record per folder prevents one station's properties from carrying
                    ' over to the next.
                    XStn = New ExtremeStnRec
                    XStn.SN = StnNumber : GetExtremeCloudProperties(XStn)
                    Dim Files() As String = System.IO.Directory.GetFiles(Dirs(i))
                    For j = 0 To Files.GetUpperBound(0)
                        If IsExtremeDataFile(Files(j)) Then
                            RecordExtremeTransactionsFromCloud(Files(j), XStn)
                        End If
                    Next
                End If
            Next

            WritetpActivityFile("GetExtremeTransFromCloud: OUT: ", False)


        Catch ex As Exception
            WritetpActivityFile("fswCloudExtreme: ERROR: " & ex.Message, True)
        End Try

    End Sub

End Module
