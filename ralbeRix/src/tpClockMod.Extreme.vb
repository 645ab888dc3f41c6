' Loads the "Extreme" settings from the current user's registry into tpSettings, writing a default
' back whenever a value is missing or cannot be converted. It also counts data records in clock
' files, either in a per-serial cloud folder or in a flat USB folder. Two parsers fill an
' ExtremeStnRec from a data file: one reads fixed-position header lines, the other reads
' "type:value" lines. CreateExtremePropertiesFile writes a filled record as a "Properties" text
' file, so a Fill routine is expected to run first. Folder names use the serial with "2830-"
' removed, and the file text puts that prefix back.
Option Explicit On

Imports System.IO
Imports System.Globalization
Imports Microsoft.Win32

Partial Module tpClockMod


    ''' <summary>
    ''' Returns True only when the key already existed and nothing escaped the outer Try. It returns
    ''' False when the key had to be created with defaults, or when an exception escaped. Each value
    ''' is read in its own Try, so one bad value does not stop the rest, and each Catch stores the
    ''' same default in both the registry and tpSettings.
    ''' </summary>
    Public Function GetExtremeRegSettings() As Boolean
        Dim blnSuccess As Boolean = True
        Dim key As RegistryKey
        Dim Exception As System.Exception
        Dim subkey As String
        Dim intYear As Integer
        Dim DSTstart, DSTEnd As DaylightTime

        Try
            subkey = "Software\ZalvaRex Corporation\Time and Attendance IV\Extreme\"
            ' Opening with writable True lets the Catch blocks write defaults back. OpenSubKey
            ' returns Nothing when the key is absent, which selects the creation branch below.
            key = Registry.CurrentUser.OpenSubKey(subkey, True)

            If Not key Is Nothing Then
                'Collectuion Source
                Try
                    tpSettings.CollectionSource = CType(key.GetValue("CollectionSource", "USB"), String)
                Catch
                    key.SetValue("CollectionSource", "USB")
                    tpSettings.CollectionSource = "USB"
                End Try

                'Drive
                Try
                    tpSettings.ImportUSBPath = CType(key.GetValue("ImportUSBPath", "E:\"), String)
                Catch
                    key.SetValue("ImportUSBPath", "E:\")
                    tpSettings.ImportUSBPath = "E:\"
                End Try

                'ImportPath
                Try
                    ' A missing value arrives as the "" fallback, and converting "" to String
                    ' succeeds, so "" is kept without being written back. "E:\" is stored only
                    ' when the conversion fails.
                    tpSettings.ImportPath = CType(key.GetValue("ImportPath", ""), String)
                Catch
                    key.SetValue("ImportPath", "E:\")
                    tpSettings.ImportPath = "E:\"
                End Try

                'Archive
                Try
                    ' The "" fallback cannot be converted to Boolean, so a missing value always
                    ' lands in the Catch. SetValue with a Boolean stores the text "True", which
                    ' converts cleanly on the next read.
                    tpSettings.Archive = CType(key.GetValue("Archive", ""), Boolean)
                Catch
                    key.SetValue("Archive", True)
                    tpSettings.Archive = True
                End Try

                'DiscardOrphans
                Try
                    tpSettings.DiscardOrphans = CType(key.GetValue("DiscardOrphans", ""), Boolean)
                Catch
                    key.SetValue("DiscardOrphans", True)
                    tpSettings.DiscardOrphans = True
                End Try

                'DataMethod
                Try
                    tpSettings.DataMethod = CType(key.GetValue("DataMethod", ""), String)
                Catch
                    key.SetValue("DataMethod", "Import")
                    tpSettings.DataMethod = "Import"
                End Try

                'File Store Path
                Try
                    tpSettings.FileStorePath = CType(key.GetValue("FileStorePath", ""), String)
                    ' An empty value gets the default path in memory only. Unlike BatteryWarning,
                    ' the registry is left empty here.
                    If tpSettings.FileStorePath = "" Then
                        tpSettings.FileStorePath = "C:\ZalvaRex\TA\Import"
                    End If
                Catch
                    key.SetValue("FileStorePath", "C:\ZalvaRex\TA\Import")
                    tpSettings.FileStorePath = "C:\ZalvaRex\TA\Import"
                End Try

                'Day Light Saving
                Try
                    tpSettings.DaylightSaving = CType(key.GetValue("DaylightSaving", ""), Boolean)
                Catch
                    key.SetValue("DaylightSaving", True)
                    tpSettings.DaylightSaving = True
                End Try

                'Daylight Manual
                Try
                    ' As with Archive, a missing value throws on conversion, and the Catch writes
                    ' the text "False".
                    tpSettings.DaylightManual = CType(key.GetValue("DaylightManualSet", ""), Boolean)
                Catch
                    key.SetValue("DaylightManualSet", "False")
                    tpSettings.DaylightManual = False
                End Try

                'Day Light Saving Start
                Try
                    ' An empty or unreadable value is replaced with the start of daylight saving
                    ' for the current year, taken from the local time zone. It is formatted as
                    ' full month name, day without a leading zero, and four-digit year, and VB
                    ' Format uses the current culture's month names.
                    tpSettings.DaylightStart = CType(key.GetValue("DaylightStart", ""), String)
                    If tpSettings.DaylightStart = "" Then
                        intYear = Now.Year
                        DSTstart = TimeZone.CurrentTimeZone.GetDaylightChanges(intYear)
                        key.SetValue("DaylightStart", Format(DSTstart.Start, "MMMM d, yyyy"))
                        tpSettings.DaylightStart = Format(DSTstart.Start, "MMMM d, yyyy")
                    End If
                Catch
                    intYear = Now.Year
                    DSTstart = TimeZone.CurrentTimeZone.GetDaylightChanges(intYear)
                    key.SetValue("DaylightStart", Format(DSTstart.Start, "MMMM d, yyyy"))
                    tpSettings.DaylightStart = Format(DSTstart.Start, "MMMM d, yyyy")
                End Try

                'Day Light Saving End
                Try
                    ' Mirrors the start handling, but uses the End of the same year's
                    ' DaylightTime.
                    tpSettings.DaylightEnd = CType(key.GetValue("DaylightEnd", ""), String)
                    If tpSettings.DaylightEnd = "" Then
                        intYear = Now.Year
                        DSTEnd = TimeZone.CurrentTimeZone.GetDaylightChanges(intYear)
                        key.SetValue("DaylightEnd", Format(DSTEnd.End, "MMMM d, yyyy"))
                        tpSettings.DaylightEnd = Format(DSTEnd.End, "MMMM d, yyyy")
                    End If
                Catch
                    intYear = Now.Year
                    DSTEnd = TimeZone.CurrentTimeZone.GetDaylightChanges(intYear)
                    key.SetValue("DaylightEnd", Format(DSTEnd.End, "MMMM d, yyyy"))
                    tpSettings.DaylightEnd = Format(DSTEnd.End, "MMMM d, yyyy")
                End Try

                'Battery Warning
                Try
                    ' The warning level is kept as the string "30", not as a number, both here and
                    ' in the registry.
                    tpSettings.BatteryWarning = CType(key.GetValue("BatteryWarning", ""), String)
                    If tpSettings.BatteryWarning = "" Then
                        tpSettings.BatteryWarning = "30"
                        key.SetValue("BatteryWarning", "30")
                    End If
                Catch
                    key.SetValue("BatteryWarning", "30")
                    tpSettings.BatteryWarning = "30"
                End Try

                'Email SMTP
                Try
                    ' All email fields treat a single space as "unset". An empty value is replaced
                    ' by " " and also written back, so later reads find a non-empty value.
                    tpSettings.EmailSMTP = CType(key.GetValue("EmailSMTP", ""), String)
                    If tpSettings.EmailSMTP = "" Then
                        tpSettings.EmailSMTP = " "
                        key.SetValue("EmailSMTP", " ")
                    End If
                Catch
                    key.SetValue("EmailSMTP", " ")
                    tpSettings.EmailSMTP = " "
                End Try

                'Email To
                Try
                    tpSettings.EmailTo = CType(key.GetValue("EmailTo", ""), String)
                    If tpSettings.EmailTo = "" Then
                        tpSettings.EmailTo = " "
                        key.SetValue("EmailTo", " ")
                    End If
                Catch
                    key.SetValue("EmailTo", " ")
                    tpSettings.EmailTo = " "
                End Try

                'Email From
                Try
                    tpSettings.EmailFrom = CType(key.GetValue("EmailFrom", ""), String)
                    If tpSettings.EmailFrom = "" Then
                        tpSettings.EmailFrom = " "
                        key.SetValue("EmailFrom", " ")
                    End If
                Catch
                    key.SetValue("EmailFrom", " ")
                    tpSettings.EmailFrom = " "
                End Try

                'Email Subject
                Try
                    tpSettings.EmailSubject = CType(key.GetValue("EmailSubject", ""), String)
                    If tpSettings.EmailSubject = "" Then
                        tpSettings.EmailSubject = " "
                        key.SetValue("EmailSubject", " ")
                    End If
                Catch
                    key.SetValue("EmailSubject", " ")
                    tpSettings.EmailSubject = " "
                End Try

                'Email Body
                Try
                    tpSettings.EmailBody = CType(key.GetValue("EmailBody", ""), String)
                    If tpSettings.EmailBody = "" Then
                        tpSettings.EmailBody = " "
                        key.SetValue("EmailBody", " ")
                    End If
                Catch
                    key.SetValue("EmailBody", " ")
                    tpSettings.EmailBody = " "
                End Try

                'Email User Name
                Try
                    tpSettings.EmailUserName = CType(key.GetValue("EmailUserName", ""), String)
                    If tpSettings.EmailUserName = "" Then
                        tpSettings.EmailUserName = " "
                        key.SetValue("EmailUserName", " ")
                    End If
                Catch
                    key.SetValue("EmailUserName", " ")
                    tpSettings.EmailUserName = " "
                End Try

                'Email Passowrd
                Try
                    tpSettings.EmailPassword = CType(key.GetValue("EmailPassword", ""), String)
                    If tpSettings.EmailPassword = "" Then
                        tpSettings.EmailPassword = " "
                        key.SetValue("EmailPassword", " ")
                    End If
                Catch
                    key.SetValue("EmailPassword", " ")
                    tpSettings.EmailPassword = " "
                End Try

                'Email Port
                Try
                    ' The port is stored as the string "25", matching the other email fields,
                    ' which are all strings.
                    tpSettings.EmailPort = CType(key.GetValue("EmailPort", ""), String)
                    If tpSettings.EmailPort = "" Then
                        tpSettings.EmailPort = "25"
                        key.SetValue("EmailPort", "25")
                    End If
                Catch
                    key.SetValue("EmailPort", "25")
                    tpSettings.EmailPort = "25"
                End Try

                'Email SSL
                Try
                    ' The value is read as a string before the Boolean conversion. "True" or
                    ' "False" convert, while a missing value ("") throws and is rewritten as the
                    ' text "False".
                    tpSettings.EmailSSLEnabled = CType(CType(key.GetValue("EmailSSL", ""), String), Boolean)
                Catch
                    key.SetValue("EmailSSL", "False")
                    tpSettings.EmailSSLEnabled = False
                End Try

                'AutoCloudTransfer
                Try
                    ' Here the fallback is False itself, so a missing value converts without
                    ' reaching the Catch.
                    tpSettings.AutoCloudTransfer = CType(key.GetValue("AutoCloudTransfer", False), Boolean)
                Catch Exception
                    key.SetValue("AutoCloudTransfer", False)
                    tpSettings.AutoCloudTransfer = False
                End Try

            Else
                ' This is first-run creation: every value gets the same default the Catch blocks
                ' use, including "E:\" for ImportPath.
                key = Registry.CurrentUser.CreateSubKey(subkey)
                key.SetValue("CollectionSource", "USB")
                tpSettings.CollectionSource = "USB"

                key.SetValue("ImportUSBPath", "E:\")
                tpSettings.ImportUSBPath = "E:\"

                key.SetValue("ImportPath", "E:\")
                tpSettings.ImportPath = "E:\"

                key.SetValue("Archive", True)
                tpSettings.Archive = True

                key.SetValue("DiscardOrphans", True)
                tpSettings.DiscardOrphans = True

                key.SetValue("DataMethod", "Import")
                tpSettings.DataMethod = "Import"

                key.SetValue("FileStorePath", "C:\ZalvaRex\TA\Import")
                tpSettings.FileStorePath = "C:\ZalvaRex\TA\Import"

                key.SetValue("DaylightSaving", True)
                tpSettings.DaylightSaving = True

                key.SetValue("DaylightManualSet", "False")
                tpSettings.DaylightManual = False

                ' One DaylightTime for the current year supplies both the start and end strings,
                ' so they come from the same time-zone rule.
                intYear = Now.Year
                Dim DST As DaylightTime = TimeZone.CurrentTimeZone.GetDaylightChanges(intYear)

                key.SetValue("DaylightStart", Format(DST.Start, "MMMM d, yyyy"))
                tpSettings.DaylightStart = Format(DST.Start, "MMMM d, yyyy")

                key.SetValue("DaylightEnd", Format(DST.End, "MMMM d, yyyy"))
                tpSettings.DaylightEnd = Format(DST.End, "MMMM d, yyyy")

                key.SetValue("BatteryWarning", "30")
                tpSettings.BatteryWarning = "30"

                key.SetValue("EmailSMTP", " ")
                tpSettings.EmailSMTP = " "

                key.SetValue("EmailTo", " ")
                tpSettings.EmailTo = " "

                key.SetValue("EmailFrom", " ")
                tpSettings.EmailFrom = " "

                key.SetValue("EmailSubject", " ")
                tpSettings.EmailSubject = " "

                key.SetValue("EmailBody", " ")
                tpSettings.EmailBody = " "

                key.SetValue("EmailUserName", " ")
                tpSettings.EmailUserName = " "

                'Email Passowrd
                key.SetValue("EmailPassword", " ")
                tpSettings.EmailPassword = " "

                'Email Port
                key.SetValue("EmailPort", "25")
                tpSettings.EmailPort = "25"

                'Email SSL
                key.SetValue("EmailSSL", "False")
                tpSettings.EmailSSLEnabled = False

                'AutoCloudTransfer
                key.SetValue("AutoCloudTransfer", False)
                tpSettings.AutoCloudTransfer = False

                ' False tells the caller that defaults were just created rather than read.
                blnSuccess = False

            End If
            key.Close()
        Catch exp As System.Exception
            ' tpSettings may already hold some values read before the failure; the others keep
            ' whatever they had before this call.
            blnSuccess = False
        End Try
        Return blnSuccess

    End Function

    ''' <summary>
    ''' Counts records under P\X&lt;serial&gt;. Replace removes "2830-" wherever it appears in SN.
    ''' The return is -1 when the folder does not exist, so a caller can tell "no folder" from zero
    ''' records.
    ''' </summary>
    Public Function CheckforExtremeDataOnCloud(ByVal P As String, ByVal SN As String) As Integer
        Dim lngRecs As Integer = -1
        Dim folderSN As String = P & "\X" & SN.Replace("2830-", "")

        If Directory.Exists(folderSN) Then
            lngRecs = 0
            Dim files As String() = Directory.GetFiles(folderSN)
            Dim i As Integer
            For i = 0 To files.GetUpperBound(0)
                ' UpperBound is the line count minus one, so each file adds its line count minus
                ' 9. For example, 15 lines give 14 - 8 = 6, and a file shorter than 9 lines lowers
                ' the total.
                Dim L() As String = File.ReadAllLines(files(i))
                lngRecs = lngRecs + L.GetUpperBound(0) - 8
            Next
        End If
        Return lngRecs
    End Function

    ''' <summary>
    ''' Unlike the cloud check, this returns 0 when the path is missing, and it scans the top folder
    ''' only.
    ''' </summary>
    Public Function CheckforExtremeDataOnUSBDrive(ByVal P As String, ByVal SN As String) As Integer
        Dim lngRecs As Integer = 0
        Dim strSN As String = SN.Replace("2830-", "")
        If Directory.Exists(P) Then
            Dim files As String() = Directory.GetFiles(P)
            Dim i As Integer
            For i = 0 To files.GetUpperBound(0)
                Dim F As String = files(i)
                ' The file name must be 12 characters, its 2nd to 6th the serial. The ".DAT" match
                ' is case-sensitive.
                If Path.GetFileName(F).Length = 12 Then
                    ' Substring(1, 5) can equal strSN only when the stripped serial is exactly
                    ' five characters. Contains searches the whole path, not just the extension.
                    If Path.GetFileName(F).Substring(1, 5) = strSN And F.Contains(".DAT") Then
                        Dim L() As String = File.ReadAllLines(F)
                        ' Each matching file adds its line count minus 8. For example, 15 lines
                        ' give 14 - 8 + 1 = 7, one more than the cloud count for the same file.
                        lngRecs = lngRecs + L.GetUpperBound(0) - 8 + 1
                    End If
                End If
            Next
        End If
        Return lngRecs
    End Function


    ''' <summary>
    ''' Fills the caller's record, since it is passed ByRef. Header types absent from the file leave
    ''' those fields as they were. Only NoTrans is reset, then it is counted from scratch.
    ''' </summary>
    Public Sub FillXRec_DAT(ByVal F As String, ByRef xStn As ExtremeStnRec)

        xStn.NoTrans = 0
        Dim strS() As String = File.ReadAllLines(F)
        Dim i As Integer

        For i = 0 To strS.GetUpperBound(0) Step 1
            Dim RecString As String = strS(i)
            ' A colon in the third character marks a header line, and every other line counts as a
            ' transaction. A line shorter than three characters makes Substring throw, and the
            ' exception propagates to the caller.
            If RecString.Substring(2, 1) = ":" Then
                'This is a TA Header Record
                Dim RecType As String = RecString.Substring(0, 2)
                Select Case RecType
                    Case Is = "51"
                        ' The serial is rebuilt from fixed positions as 4 characters, a hyphen,
                        ' then 5 characters. For example, "51:283012345" becomes "2830-12345".
                        xStn.SN = RecString.Substring(3, 4) & "-" & RecString.Substring(7, 5)
                    Case Is = "52"
                        xStn.MfgDate = RecString.Substring(3, 10)
                        ' The raw 10-character field is replaced by whatever
                        ' tpConvertExtremeStrtoDate returns for it.
                        xStn.MfgDate = tpConvertExtremeStrtoDate(xStn.MfgDate)
                    Case Is = "53"
                        xStn.Version = RecString.Substring(3, 6)
                    Case Is = "54"
                        xStn.Name = RecString.Substring(3, 16)
                    Case Is = "55"
                        xStn.CompanyName = RecString.Substring(3, 16)
                    Case Is = "56"
                        xStn.LastImportdate = RecString.Substring(3, 10)
                        xStn.LastImportdate = tpConvertExtremeStrtoDate(xStn.LastImportdate)
                        ' The adjustment and reformatting happen only when the converted text
                        ' parses as a date. Otherwise the converted string is kept as is.
                        If IsDate(xStn.LastImportdate) Then
                            Dim DT As DateTime = CType(xStn.LastImportdate, Date)
                            DT = CType(tpAdjustforDayLightSavings(CType(DT, String), 1), Date)
                            ' The result is normalised to "yyyy-MM-dd HH:mm" after passing through
                            ' tpAdjustforDayLightSavings with 1.
                            xStn.LastImportdate = Format(DT, "yyyy-MM-dd HH:mm")
                        End If
                    Case Is = "57"
                        xStn.ResetDate = RecString.Substring(3, 10)
                        xStn.ResetDate = tpConvertExtremeStrtoDate(xStn.ResetDate)
                    Case Is = "58"
                        Dim il As Integer
                        ' Head and Tail are two 5-digit hex fields at positions 3-7 and 8-12. For
                        ' example, "58:0001A000FF" gives Head 26 (0x1A) and Tail 255 (0xFF), and
                        ' non-hex text throws.
                        il = Integer.Parse(RecString.Substring(3, 5), Globalization.NumberStyles.HexNumber)
                        xStn.Head = il
                        il = Integer.Parse(RecString.Substring(8, 5), Globalization.NumberStyles.HexNumber)
                        xStn.Tail = il
                End Select
            Else
                'This is a Transaction
                xStn.NoTrans = xStn.NoTrans + 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Parses "type:value" lines into the caller's record. Before parsing it seeds CompanyName from
    ''' tpSysInfo and fills unset strings, so a file lacking some headers still leaves usable text.
    ''' </summary>
    Public Sub FillXRec_XBlue(ByVal F As String, ByRef xStn As ExtremeStnRec)
        Dim Rec() As String
        Dim il As Integer
        Dim RecS() As String

        xStn.NoTrans = 0

        xStn.CompanyName = tpSysInfo.Company
        ' In VB a string compared with Nothing is also True for "", so empty values are treated as
        ' unset too. For example, Location "" becomes tpSysInfo.Location and Version "" becomes
        ' "0.00".
        If xStn.CompanyName = Nothing Then xStn.CompanyName = ""
        If xStn.ResetDate = Nothing Then xStn.ResetDate = ""
        If xStn.LastImportdate = Nothing Then xStn.LastImportdate = ""
        If xStn.Location = Nothing Then xStn.Location = tpSysInfo.Location
        If xStn.MfgDate = Nothing Then xStn.MfgDate = ""
        If xStn.Notes = Nothing Then xStn.Notes = ""
        If xStn.Version = Nothing Then xStn.Version = "0.00"
        ' Head and Tail are kept only as a pair: if either is 0, both are cleared.
        If xStn.Head = 0 Or xStn.Tail = 0 Then
            xStn.Head = 0
            xStn.Tail = 0
        End If

        Dim strS() As String = File.ReadAllLines(F)
        Dim i As Integer

        For i = 0 To strS.GetUpperBound(0) Step 1
            Dim RecString As String = strS(i)
            ' Only a line with exactly one colon is a header. A value that itself contains a colon
            ' splits into more parts and is counted as a transaction.
            RecS = RecString.Split(CType(":", Char))
            If RecS.Length = 2 Then
                Dim RecType As String = RecS(0)
                Select Case RecType
                    Case Is = "51"
                        xStn.SN = RecS(1)
                    Case Is = "52"
                        xStn.MfgDate = RecS(1)
                        ' IsDate depends on the current culture, and an unparseable manufacture
                        ' date is replaced by the text "Invalid Date".
                        If Not IsDate(xStn.MfgDate) Then xStn.MfgDate = "Invalid Date"
                    Case Is = "53"
                        xStn.Version = RecS(1)
                    Case Is = "54"
                        xStn.Name = RecS(1)
                    Case Is = "55"
                        xStn.CompanyName = RecS(1)
                    Case Is = "56"
                        xStn.LastImportdate = RecS(1)
                        xStn.LastImportdate = tpConvertExtremeStrtoDate(xStn.LastImportdate)
                        If IsDate(xStn.LastImportdate) Then
                            Dim DT As DateTime = CType(xStn.LastImportdate, Date)
                            DT = CType(tpAdjustforDayLightSavings(CType(DT, String), 1), Date)
                            xStn.LastImportdate = Format(DT, "yyyy-MM-dd HH:mm")
                        End If
                    Case Is = "57"
                        xStn.ResetDate = RecS(1)
                        xStn.ResetDate = tpConvertExtremeStrtoDate(xStn.ResetDate)
                    Case Is = "58"
                        ' The value holds two hex numbers separated by a comma. For example,
                        ' "58:1A,FF" gives Head 26 and Tail 255, and a value without a comma makes
                        ' Rec(1) throw.
                        Rec = RecS(1).Split(CType(",", Char))
                        il = Integer.Parse(Rec(0), Globalization.NumberStyles.HexNumber)
                        xStn.Head = il
                        il = Integer.Parse(Rec(1), Globalization.NumberStyles.HexNumber)
                        xStn.Tail = il
                End Select
            Else
                'This is a Transaction
                xStn.NoTrans = xStn.NoTrans + 1
            End If
        Next

    End Sub


    ''' <summary>
    ''' Returns True whenever it finishes, because exceptions from the directory or write calls
    ''' propagate instead of returning False. Name, CompanyName and Location must not be Nothing,
    ''' because Trim is called on them.
    ''' </summary>
    Public Function CreateExtremePropertiesFile(ByVal XStn As ExtremeStnRec) As Boolean
        Dim strPath As String
        Dim strText As String
        Dim strFilePath As String
        Dim SN As String = XStn.SN.Replace("2830-", "")

        ' This builds the same folder CheckforExtremeDataOnCloud counts when it is given
        ' tpCloudPath.ExtremePath and the same serial.
        strPath = tpCloudPath.ExtremePath & "\X" & SN
        CreateExtremePropertiesFile = True
        If Not Directory.Exists(strPath) Then
            Directory.CreateDirectory(strPath)
        End If

        ' The prefix is added back for the file text unless the number contains "2835-". For
        ' example, "12345" is written as "2830-12345", while "2835-12345" is written unchanged.
        If Not SN.Contains("2835-") Then
            SN = "2830-" & SN
        End If

        ' The text is ten "LABEL: value" lines, each ending in CRLF.
        strText = "SERIAL NUMBER: " & SN & vbCrLf
        strText &= "NAME: " & XStn.Name.Trim & vbCrLf
        strText &= "COMPANY NAME: " & XStn.CompanyName.Trim & vbCrLf
        strText &= "LOCATION: " & XStn.Location.Trim & vbCrLf
        strText &= "VERSION: " & XStn.Version & vbCrLf
        strText &= "MFG DATE: " & XStn.MfgDate & vbCrLf
        strText &= "RESET DATE: " & XStn.ResetDate & vbCrLf
        strText &= "LAST IMPORT: " & XStn.LastImportdate & vbCrLf
        ' Head and Tail are written in decimal, not in the hex form they were parsed from.
        strText &= "HEAD: " & CType(XStn.Head, String) & vbCrLf
        strText &= "TAIL: " & CType(XStn.Tail, String) & vbCrLf

        ' The file is named "Properties" with no extension inside the serial folder, and
        ' tpWriteSecureFile receives the full text.
        strFilePath = IO.Path.Combine(strPath, "Properties")
        tpWriteSecureFile(strFilePath, strText)

    End Function


End Module
