' Recognises clock transaction files by their names and adds each file's line count to
' ClockStns(Idx).NoOfTrans. It also handles the licensing for the PC clock: it works out how many
' evaluation days are left, checks serial numbers, and loads the tpPC settings. It reads and
' writes gzip-compressed "secure" files; tpReadSecureFile feeds the Tap and PC scans and reads
' what tpWriteSecureFile writes. The two tpTimeOut overloads share TimeOut_F with Tick, which a
' Threading.Timer calls, so each overload clears the flag before it starts waiting.
' tpExtractResponse reads one command's result from a server response file and then deletes that
' file.
Imports System.IO
Imports System.IO.Compression
Imports System.ServiceProcess
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Net.NetworkInformation
Imports System.Data.OleDb
Imports System.Threading

Partial Module tpClockMod
    ' Module for Clock Times System Managers
    '________________________________________________________________________________________________________________
    ' Local Public Variables

    '________________________________________________________________________________________________________________
    ' Routines

    ' tpPCExpirationDays Function
    ' Returns number of days before the PC eval period expires
    ' Version 2028
    Public Function tpPCExpirationDays(ByVal CN As String) As Integer
        Dim P As New alvovexNetworkTableAdapters.tbl2700TableAdapter
        Dim dt As DataTable
        Dim DR As DataRow
        Dim RegDate As Date
        Dim Diff As Integer

        ' Expects at least one row for CN; with none, Rows(0) throws and the exception reaches the
        ' caller, because there is no Try here.
        dt = P.GetDataByComputerName(CN)
        DR = dt.Rows(0)
        If DR("ProductNumber") = "Eval" Then
            RegDate = DR("RegisterDate")
            ' DateDiff(Day, Now, RegDate) is RegDate minus today, so it is negative for a past
            ' registration; registered 12 days ago gives -12, then 30 + -12 = 18 days left.
            Diff = DateDiff(DateInterval.Day, Now, RegDate)
            Diff = 30 + Diff  ' gives 30 days
            ' Registered 30 or more days ago gives a result of 0 or less, which is reported as -1
            ' (expired).
            If Diff <= 0 Then Return -1
            Return Diff

        End If
        ' 10000 is the sentinel for a product that is not an evaluation, so callers can tell it
        ' apart from any real count of 1 to 30.
        Return 10000 ' to indicate that T&A is switched on

    End Function

    ' tpPCCloudExpirationDays Function
    ' Returns number of days before the Cloud eval period expires
    ' Version 2028
    Public Function tpPCCloudExpirationDays(ByVal SN As String) As Integer
        Dim dt, Val As String

        ' The match is case-sensitive, and the registration date comes from the serial number
        ' itself rather than from the database as in tpPCExpirationDays; the 30-day arithmetic is
        ' the same.
        If SN.Contains("Eval") Then  ' serial number is for evaluation version
            dt = DecypherRegDate(SN)
            Dim RegDate As Date = CDate(dt)
            Dim Diff As Integer = DateDiff(DateInterval.Day, Now, RegDate)
            Diff = 30 + Diff  ' gives 30 days
            If Diff <= 0 Then Return -1
            Return Diff
        Else
            ' Same 10000 sentinel as tpPCExpirationDays for a licence that is not an evaluation.
            Return 10000

        End If

    End Function

    ' IsBririniaDataFile Function
    ' Returns True if F is a Bririnia Data File
    ' Version 3003
    Public Function IsBririniaDataFile(ByVal F As String) As Boolean
        Dim a As String

        ' A Nothing or empty name makes Substring throw, and the Catch turns that into False.
        Try
            a = Path.GetFileName(F)

            ' check name
            If a.Substring(0, 1) = "V" Then  ' file name starts with V
                ' Case-sensitive substring tests, so "V12A.TPD" passes but "v12a.tpd" does not;
                ' nothing is checked between the V and the suffix.
                If a.Contains("A.TPD") Or a.Contains("N.CSV") Or a.Contains("U.CSV") Then
                    Return True
                End If
            End If
            Return False

        Catch
            Return False
        End Try

    End Function

    ' IsBririniaDataFile Function (with station no byref)
    ' Returns True if F is a Bririnia Data File
    ' Version 3003
    Public Function IsBririniaDataFile(ByVal F As String, ByRef N As String) As Boolean
        Dim a As String
        ' extract stn no

        N = "0"
        ' Unlike the other overload, this one has no Try, and a "U.CSV" name fails here because
        ' only A.TPD and N.CSV are stripped.
        F = Path.GetFileName(F)
        If F.Contains("A.TPD") Or F.Contains("N.CSV") Then
            F = F.Replace("A.TPD", "")
            F = F.Replace("N.CSV", "")
            If F.Contains("V") Then
                ' Removes every V, so "C:\x\V07A.TPD" becomes "V07", then N = "07" and the result
                ' is True; anything non-numeric resets N to "0".
                N = F.Replace("V", "")
                If IsNumeric(N) Then
                    Return True
                Else
                    N = "0"
                    Return False
                End If
            End If
        End If
        Return False

    End Function

    ' tpGetPCOptions
    ' Load Options
    ' Version 3003
    Public Sub tpGetPCOptions(ByVal R As DataRow)
        Dim d As Date

        ' Copies one tbl2700 row into the shared tpPC settings; these are the same licence fields
        ' that ValidatePCSerialNumber fills from a serial number.
        tpPC.ComputerName = R("ComputerName")
        tpPC.ProductNumber = R("ProductNumber")
        tpPC.SerialNumber = R("SerialNumber")
        tpPC.DateNumber = R("DateNumber")
        tpPC.VersionNumber = R("VersionNumber")
        tpPC.ClientNumber = R("ClientNumber")
        tpPC.FirstName = R("FirstName")
        tpPC.LastName = R("LastName")
        tpPC.CompanyName = R("CompanyName")
        tpPC.RegisterDate = R("RegisterDate")
        tpPC.EnableIDEntry = R("EnableIDEntry")
        tpPC.EnableInOut = R("EnableInOut")
        tpPC.EnableKeypad = R("EnableKeypad")
        tpPC.EnableMinimize = R("EnableMinimize")
        tpPC.EnableViewTransactions = R("EnableViewTransactions")
        tpPC.EnableOnStartup = R("EnableOnStartup")
        tpPC.EnablePassword = R("EnablePassword")
        tpPC.Password = R("Password")
        tpPC.HotKey = R("HotKey")
        tpPC.EnableHoursDisplay = R("EnableHoursDisplay")
        ' The column name and the field name differ here: ClockName is stored as tpPC.Name.
        tpPC.Name = R("ClockName")
        tpPC.Location = R("Location")
        tpPC.EnableLocation = R("EnableLocation")

    End Sub

    ' tpValidatePCSerialNumber Function
    ' checks Serial Number
    ' Version 3003
    Public Function ValidatePCSerialNumber(ByVal SN As String) As String
        Dim zone As Integer
        Dim Pn, Q, Sc, V, Cn As String
        Dim Month As String

        ' The result is one of three strings: "Valid", "Eval" or "Invalid"; any exception,
        ' including Substring on a string shorter than 27 characters, becomes "Invalid".
        ValidatePCSerialNumber = "Valid"

        Try
            ' Fixed layout: product 0-3, quantity 5-9, date code 11-15, version 17-20, client
            ' 22-26; the characters at 4, 10, 16 and 21 are not checked.
            Pn = SN.Substring(0, 4) ' product no
            Q = SN.Substring(5, 5) ' qty
            Sc = SN.Substring(11, 5) ' enter code
            V = SN.Substring(17, 4) ' version code
            Cn = SN.Substring(22, 5)

            ' Each accepted product number sets zone, the gap the client-code check expects later.
            Select Case Pn
                Case "2701" 'tta200
                    zone = 2
                Case "2705" 'tta500
                    zone = 3
                Case "2710" ' ttu1000
                    zone = 4
                Case "2725" 'ttu2500
                    zone = 5
                Case "2750" ' ttu5000
                    zone = 6
                ' All five Substrings run before this Case, so an "Eval" serial still needs at
                ' least 27 characters; it returns without changing tpPC.
                Case "Eval"
                    ValidatePCSerialNumber = "Eval"
                    Exit Function
                Case Else
                    GoTo BadSN
            End Select

            If Not IsNumeric(Q) Then GoTo BadSN

            ' The first date-code letter A-L maps to month 01-12.
            Month = Sc.Substring(0, 1)
            Select Case Month
                Case "A" : Month = "01"
                Case "B" : Month = "02"
                Case "C" : Month = "03"
                Case "D" : Month = "04"
                Case "E" : Month = "05"
                Case "F" : Month = "06"
                Case "G" : Month = "07"
                Case "H" : Month = "08"
                Case "I" : Month = "09"
                Case "J" : Month = "10"
                Case "K" : Month = "11"
                Case "L" : Month = "12"
                Case Else
                    GoTo BadSN
            End Select

            Month = Month & "-" & Sc.Substring(1, 2)
            ' For a date code "B1524" this builds "02-15" and then "2024-02-15", which IsDate must
            ' accept.
            Month = "20" & Sc.Substring(3, 2) & "-" & Month
            If Not IsDate(Month) Then
                GoTo BadSN
            End If

            Dim C As Integer
            ' Digits 1-4 of the date code times the quantity; with "B1524" and "00010", C = 15240.
            ' An overflow throws and gives "Invalid".
            C = CInt(Sc.Substring(1, 4)) * CInt(Q) ' encryption code
            Month = C.ToString
            ' Takes the last three digits, "240" in that example; a C of fewer than three digits
            ' makes Substring throw, which gives "Invalid".
            Month = Month.Substring(Month.Length - 3, 3) ' last 3 digits

            If Not V.Substring(0, 1) = "T" Then
                GoTo BadSN
            End If

            ' The version field must be "T" followed by exactly those three digits.
            If Not Month.PadLeft(3, "0") = V.Substring(1, 3) Then
                GoTo BadSN
            End If

            Dim S1, S2 As String
            ' Client characters 1 and 4 must both be non-numeric, and Asc of the second minus Asc
            ' of the first must equal the product's zone.
            S1 = Cn.Substring(1, 1)
            S2 = Cn.Substring(4, 1)
            If Not IsNumeric(S1) And Not IsNumeric(S2) Then
                Dim a As Integer = Asc(S2) - Asc(S1)
                If Not a = zone Then
                    GoTo BadSN
                End If
            Else
                GoTo BadSN
            End If

            ' serial number is OK
            tpPC.ProductNumber = Pn
            ' A valid serial replaces the licence fields in tpPC and clears the name, company and
            ' registration date.
            tpPC.SerialNumber = Q
            tpPC.DateNumber = Sc
            tpPC.VersionNumber = V
            tpPC.ClientNumber = Cn
            tpPC.FirstName = ""
            tpPC.LastName = ""
            tpPC.CompanyName = ""
            tpPC.RegisterDate = ""

            Exit Function

' Every failed check jumps here; the Exit Function above keeps a valid serial from reaching it.
BadSN:
            ValidatePCSerialNumber = "Invalid"

        Catch
            ValidatePCSerialNumber = "Invalid"

        End Try

    End Function

    ' IsExtremeDataFile Function
    ' Returns True if F is an Extreme Data File (Keycom)
    ' Version 3003
    Public Function IsExtremeDataFile(ByVal F As String) As Boolean

        Dim fn As String
        Dim n As String

        ' Uses only the last 12 characters, so this works on a full path; a shorter F is rejected.
        If F.Length >= 12 Then
            ' check length of file name
            fn = F.Substring(F.Length - 12, 12)
            ' Characters 1-7 of that tail must be numeric; for "X1234567.DAT" that is "1234567",
            ' and the name passes.
            n = fn.Substring(1, 7) ' file mask is fixed 7 digits long
            If IsNumeric(n) Then 'check name
                ' The tests are case-sensitive; an ".XBD" name always contains an X, so it passes
                ' the next test as well.
                If fn.Contains(".DAT") Or fn.Contains(".XBD") Then
                    If fn.Contains("X") Then
                        Return True
                    End If
                End If
            End If
        End If
        Return False

    End Function

    ' IsTapDataFile Function
    ' Returns True if F is a Tap Data File
    ' Version 3015
    Public Function IsTapDataFile(ByVal F As String) As Boolean

        ' Works on a bare file name: "Trans-tap12.csv" leaves "12" and is accepted, but leftover
        ' directory text or an upper-case ".CSV" leaves something non-numeric and gives False.
        If F.Contains("Trans-tap") Then
            Dim nStr = F.Replace("Trans-tap", "")
            nStr = nStr.Replace(".csv", "")
            If IsNumeric(nStr) Then
                Return True
            End If
        End If
        Return False

    End Function

    ' tpScanaPhoneDataFile Sub
    ' Scan for aPhone  data files
    ' Version 3006
    Public Sub tpScanaPhoneDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim Str As String
        Dim FBody, FExt As String
        Dim S() As String

        Try

            Str = Path.GetFileName(F)

            ' These skips test the whole path F, case-sensitively, not only the file name.
            If F.Contains("SETUP") Then GoTo NxtFile
            If F.Contains("Location.txt") Then GoTo NxtFile
            If F.Contains("name.txt") Then GoTo NxtFile
            If F.Contains("Profiles.txt") Then GoTo NxtFile

            FExt = Path.GetExtension(Str)
            ' Replace removes every copy of the extension text from the name, not only the
            ' trailing one.
            FBody = Str.Replace(FExt, "")

            FExt = FExt.ToUpper

            ' The extension test ignores case, but the "Trans-aP" test on the body is
            ' case-sensitive.
            If FExt = ".CSV" And FBody.Contains("Trans-aP") Then
                S = File.ReadAllLines(F)
                ' ReadAllLines gives an empty array for an empty file, so its upper bound is -1;
                ' such a file is deleted and not counted.
                If S.GetUpperBound(0) < 0 Then
                    File.Delete(F)
                    GoTo NxtFile
                End If
                ' 1 + upper bound is the number of lines, so each line counts as one transaction.
                ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + 1 + S.GetUpperBound(0)
            End If

NxtFile:
            ' Any exception, such as an unreadable file or an Idx outside ClockStns, is swallowed
            ' and the count stays as it was.
            Exit Sub

        Catch
            ' bad file name

        End Try

    End Sub

    ' tpScaniPhoneDataFile Sub
    ' Scan for iPhone  data files
    ' Version 3006
    Public Sub tpScaniPhoneDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim Str As String
        Dim FBody, FExt As String
        Dim S() As String

        Try

            Str = Path.GetFileName(F)

            If F.Contains("SETUP") Then GoTo NxtFile
            If F.Contains("Location.txt") Then GoTo NxtFile
            If F.Contains("name.txt") Then GoTo NxtFile
            If F.Contains("Profiles.txt") Then GoTo NxtFile

            FExt = Path.GetExtension(Str)
            FBody = Str.Replace(FExt, "")

            FExt = FExt.ToUpper

            ' The same "iP" test is used in tpScaniXPhoneDataFile, so both subs count the same
            ' files.
            If FExt = ".CSV" And FBody.Contains("iP") Then
                S = File.ReadAllLines(F)
                If S.GetUpperBound(0) < 0 Then
                    File.Delete(F)
                    GoTo NxtFile
                End If
                ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + 1 + S.GetUpperBound(0)
            End If

NxtFile:
            Exit Sub

        Catch
            ' bad file name

        End Try

    End Sub

    ' tpScanaXPhoneDataFile Sub
    ' Scan for aPhoneQ  data files
    ' Version 3003
    Public Sub tpScanaXPhoneDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim Str As String
        Dim FBody, FExt As String
        Dim S() As String

        Try

            Str = Path.GetFileName(F)

            If F.Contains("SETUP") Then GoTo NxtFile
            If F.Contains("Location.txt") Then GoTo NxtFile
            If F.Contains("name.txt") Then GoTo NxtFile
            If F.Contains("Profiles.txt") Then GoTo NxtFile

            FExt = Path.GetExtension(Str)
            FBody = Str.Replace(FExt, "")

            FExt = FExt.ToUpper

            ' "aP" also matches the "Trans-aP" names that tpScanaPhoneDataFile counts.
            If FExt = ".CSV" And FBody.Contains("aP") Then
                S = File.ReadAllLines(F)
                If S.GetUpperBound(0) < 0 Then
                    File.Delete(F)
                    GoTo NxtFile
                End If
                ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + 1 + S.GetUpperBound(0)
            End If

NxtFile:
            Exit Sub

        Catch
            ' bad file name

        End Try

    End Sub

    ' tpScaniXPhoneDataFile Sub
    ' Scan for iPhoneQ  data files
    ' Version 3003
    Public Sub tpScaniXPhoneDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim Str As String
        Dim FBody, FExt As String
        Dim S() As String

        Try

            Str = Path.GetFileName(F)

            If F.Contains("SETUP") Then GoTo NxtFile
            If F.Contains("Location.txt") Then GoTo NxtFile
            If F.Contains("name.txt") Then GoTo NxtFile
            If F.Contains("Profiles.txt") Then GoTo NxtFile


            FExt = Path.GetExtension(Str)
            FBody = Str.Replace(FExt, "")

            FExt = FExt.ToUpper

            ' Same condition as tpScaniPhoneDataFile.
            If FExt = ".CSV" And FBody.Contains("iP") Then
                S = File.ReadAllLines(F)
                If S.GetUpperBound(0) < 0 Then
                    File.Delete(F)
                    GoTo NxtFile
                End If
                ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + 1 + S.GetUpperBound(0)
            End If

NxtFile:
            Exit Sub

        Catch
            ' bad file name

        End Try

    End Sub

    ' tpScanTapDataFile Sub
    ' Scan Tap data file and update trans count
    ' Version 3006
    Public Sub tpScanTapDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim S() As String

        Try

            ' Only a lower-case ".csv" extension is read as plain text; anything else is gunzipped
            ' by tpReadSecureFile.
            If Path.GetExtension(F) = ".csv" Then
                S = File.ReadAllLines(F)
            Else
                ' If the file is missing or corrupt this gives Nothing, and GetUpperBound then
                ' throws into the empty Catch, so nothing is counted.
                S = tpReadSecureFile(F)
            End If

            ' For a secure file this never fires, because Split returns at least one element even
            ' for empty text.
            If S.GetUpperBound(0) < 0 Then
                File.Delete(F)
                Exit Sub
            End If

            ' Counts every element, including the trailing piece a secure file leaves after its
            ' final line break.
            ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + 1 + S.GetUpperBound(0)

        Catch

        End Try

    End Sub

    ' tpScanBririniaDataFile Sub
    ' Scan .TPD  data files
    ' Version 3003
    Public Sub tpScanBririniaDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim S() As String

        Try
            ' Plain text only; an empty file is deleted and a non-empty one adds its line count.
            S = File.ReadAllLines(F)
            If S.GetUpperBound(0) < 0 Then
                File.Delete(F)
                Exit Sub
            End If

            ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + 1 + S.GetUpperBound(0)

        Catch

        End Try

    End Sub

    ' tpScanExtremeDataFile Sub
    ' Scan Extreme data files
    ' Version 3003
    Public Sub tpScanExtremeDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim S() As String

        Try
            S = File.ReadAllLines(F)
            If S.GetUpperBound(0) < 0 Then
                File.Delete(F)
                Exit Sub
            End If

            ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + 1 + S.GetUpperBound(0)

        Catch

        End Try

    End Sub

    ' tpScanPCDataFile Sub
    ' Scan PC data file
    ' Version 3014
    Public Sub tpScanPCDataFile(ByVal F As String, ByVal Idx As Integer)
        Dim S() As String
        Dim offset As Integer = 0

        Try

            ' A plain ".csv" counts all its lines (offset 1); for a secure file, offset 0 leaves
            ' out the trailing piece after the final line break.
            If Path.GetExtension(F) = ".csv" Then
                S = File.ReadAllLines(F)
                offset = 1
            Else
                S = tpReadSecureFile(F)
                offset = 0
            End If

            If S.GetUpperBound(0) < 0 Then
                File.Delete(F)
                Exit Sub
            End If

            ' For example, secure text "a<CR><LF>b<CR><LF>" splits into three pieces, upper bound
            ' 2, plus offset 0 gives 2 transactions.
            ClockStns(Idx).NoOfTrans = ClockStns(Idx).NoOfTrans + offset + S.GetUpperBound(0)

        Catch

        End Try

    End Sub

    ' tpWriteSecureFile Function
    ' Writes string to compressed secure file
    ' Version 3009 
    Public Function tpWriteSecureFile(ByVal FN As String, ByVal S As String) As Boolean
        tpWriteSecureFile = True

        Try
            ' File.Create overwrites any existing file; the nested Using blocks dispose the writer
            ' first, so the gzip stream writes its footer before the file closes.
            Using FS As FileStream = File.Create(FN)
                Using CS As New GZipStream(FS, CompressionMode.Compress)
                    Using SW As New StreamWriter(CS)
                        ' WriteLine adds a line break after S, which is why readers find a
                        ' trailing piece after splitting.
                        SW.WriteLine(S)
                        SW.Close()
                    End Using
                End Using
            End Using

        Catch
            ' Any I/O or compression error is reported only through the False result.
            tpWriteSecureFile = False

        End Try

    End Function

    ' tpReadSecureFile Function
    ' returns array of strings from secure file
    ' Version 3003
    Public Function tpReadSecureFile(ByVal FN As String) As String()
        Dim FileText As String

        tpReadSecureFile = Nothing
        Try
            FileText = ""
            ' A missing file gives Nothing, not an empty array, so callers must expect Nothing.
            If File.Exists(FN) Then
                Using FS As FileStream = File.Open(FN, FileMode.Open)
                Using CS As New GZipStream(FS, CompressionMode.Decompress)
                Using SR As New StreamReader(CS)
                FileText = SR.ReadToEnd
                ' Splitting on CR alone leaves the LF at the start of each following piece:
                ' "a<CR><LF>b<CR><LF>" gives "a", "<LF>b", "<LF>".
                tpReadSecureFile = FileText.Split(ControlChars.Cr)
                SR.Close()
                End Using
                End Using
                End Using
            End If

        Catch
            ' Data that is not gzip, or a file that cannot be opened, also gives Nothing.
            tpReadSecureFile = Nothing

        End Try

    End Function

    ' tpTimeOut function
    ' Used to set up a timer request
    ' Version 3003
    Public Function tpTimeOut(ByRef Flag As Boolean) As Boolean
        ' TimeOut_F is shared with Tick and the other overload, so it must be cleared before the
        ' timer starts.
        TimeOut_F = False
        ' First tick after 10000 ms and then every 10000 ms; Tick runs on a thread-pool thread.
        Dim T As New Threading.Timer((AddressOf Tick), Nothing, 10000, 10000)
        ' Spins without yielding until Flag becomes True or Tick sets TimeOut_F.
        Do
        Loop While Not Flag And Not TimeOut_F
        ' A due time and period of -1 (Timeout.Infinite) stop further ticks.
        T.Change(-1, -1)
        ' True means the wait ran out; False means Flag came first.
        Return TimeOut_F
    End Function

    ' Tick function
    ' Used to generate time-out 
    ' Version 3011 
    Public Sub Tick(ByVal state As Object)
        ' The timer callback only raises the flag; the waiting loop in tpTimeOut sees it and stops
        ' the timer.
        TimeOut_F = True
    End Sub

    ' tpExtractResponse
    ' save response back from server in clock file object
    ' returns True if response is extracted
    ' returns command code and response string if successful
    ' Version 5002 - 05/08/2015
    Public Function tpExtractResponse(ByVal SN As String, ByVal Cmd As String, ByRef RStr As String) As Boolean
        Dim FN As String = ""

        ' The response file for serial SN is named SN & "Response.txt" in
        ' tpSysInfo.NetResponsePath.
        FN = Path.Combine(tpSysInfo.NetResponsePath, SN & "Response.txt")
        If File.Exists(FN) Then
            Dim cc() As String = File.ReadAllLines(FN)
            For i As Integer = 0 To cc.GetUpperBound(0)
                ' Takes the first line that contains Cmd anywhere in it, as a substring match.
                If cc(i).Contains(Cmd) Then
                    Dim st() As String = cc(i).Split(ControlChars.Tab)
                    ' The text after the first tab is the response; a matching line with no tab
                    ' makes st(1) throw, and the exception reaches the caller.
                    RStr = st(1)
                    ' The file is deleted once a matching line is found, whether the command
                    ' succeeded or not; "CMD1<TAB>SUCCESS" gives True.
                    File.Delete(FN)
                    If RStr.Contains("SUCCESS") Then
                        Return True
                    End If
                    Return False
                End If

            Next

            ' With no matching line the file stays in place for a later call.
            RStr = ""
            Return False

        Else
            RStr = ""
            Return False
        End If

    End Function

    ' tpTimeOut sub
    ' Used to set up a timer request
    ' Version 3014
    Public Function tpTimeOut(ByVal V As Integer) As Boolean

        ' Same shared flag as the other overload; Gotit_F is not reset here, so the caller sets it
        ' up before calling.
        TimeOut_F = False
        ' V is both the delay before the first tick and the period, in milliseconds.
        Dim T As New Threading.Timer((AddressOf Tick), Nothing, V, V)

        ' Application.DoEvents keeps processing window messages while it waits, so Gotit_F can be
        ' set from a handler on the UI thread.
        Do While Not Gotit_F And Not TimeOut_F
            Application.DoEvents()
        Loop
        ' Stops the timer; the result is True on time-out and False once Gotit_F was seen.
        T.Change(-1, -1)
        Return TimeOut_F

    End Function


End Module
