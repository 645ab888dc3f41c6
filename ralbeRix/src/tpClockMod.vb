Imports System.IO
Imports System.Net.IPAddress
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System
Imports System.ServiceProcess
Imports System.ServiceProcess.ServiceBase
Imports System.Security.Cryptography

Partial Module tpClockMod
    ''' <summary>
    ''' These table adapters are created once, when the module is first used, and every caller
    ''' shares them. tpCheckIfPCLicenseIsUsed queries taPC for PC serial rows.
    ''' </summary>
    Public taCompany As New alvovexDataTableAdapters.tblCompanyTableAdapter
    Public taLocation As New alvovexDataTableAdapters.tblLocationTableAdapter
    Public taPC As New alvovexNetworkTableAdapters.tbl2700TableAdapter
    Public taExtreme As New alvovexNetworkTableAdapters.tbl2830TableAdapter
    Public taBririnia As New alvovexNetworkTableAdapters.tbl4520TableAdapter
    Public taPhone As New alvovexNetworkTableAdapters.tblPhoneTableAdapter
    Public taTap As New alvovexNetworkTableAdapters.tblTapTableAdapter

    Public tmrTO As System.Threading.Timer
    Public TimeOut_F As Boolean
    Public Gotit_F As Boolean
    Public NewBririniaSearch_F As Boolean
    Public AddNewStatic_F As Boolean
    Public SearchIP As String
    Public tpPC As PCStnRec
    Public Invalid_Count As Integer
    Public Valid_Count As Integer
    Public Duplicate_Count As Integer
    Public tpCheckNetwork_F As Boolean
    Public tpService_F As Boolean
    Public SC As ServiceController
    Public NumStns As Integer
    Public Again_F As Boolean

    Public tpImportFile As String

    Public tpCloudLocationChange_F As Boolean
    'Added 8/14/2015
    Public tpRemoteLocationChange_F As Boolean
    Public tpNewClock_F As Boolean
    Public BririniaNew As BririniaStnRec
    Public tpSettings As tpXSettingsRec
    Public ClockCapacity As Integer = 250
    ''' <summary>
    ''' Bounds are fixed when the module initializes, after ClockCapacity is set, because
    ''' initializers run in textual order. VB bounds are upper indexes, so each array holds 251
    ''' elements (0 to 250). Changing ClockCapacity later does not resize them.
    ''' </summary>
    Public ClockStns(ClockCapacity) As ClockRec
    Public PhoneStations(ClockCapacity) As PhoneStnRec
    Public TapStations(ClockCapacity) As TapStnRec
    ''' <summary>
    ''' An upper bound of 10000 gives 10001 slots.
    ''' </summary>
    Public ProfileList(10000) As Double
    Public tpDriveLetter As String
    Public tpUSBDriveRead_F As Boolean
    Public tpExtremeBlueWiz_F As Boolean
    Public tpXStn As ExtremeStnRec
    Public tpNewXStn As ExtremeStnRec
    Public Wiz_F As Boolean
    Public ClkIndex As Integer
    Public tpLogin As tpLogin_Rec
    Public tpCloudPath As TPCloudPath_Rec
    Public tpSysInfo As tpSystemInfo_Rec
    Public UserID As String
    Public NameDisplay As String
    Public iButtonNo As String

    ''' <summary>
    ''' Removes from the PCL file in tpCloudPath.PCPath every line whose first comma-separated
    ''' field, trimmed, equals CN exactly. The match is case-sensitive and CN itself is not trimmed.
    ''' A missing folder or a missing file is treated as success.
    ''' </summary>
    Public Function tpDeleteCloudPCLicense(CN As String) As Boolean
        Dim d As Boolean = True

        If Directory.Exists(tpCloudPath.PCPath) = True Then
            Dim PCLicenseFileName As String = Path.Combine(tpCloudPath.PCPath, "PCL")
            If File.Exists(PCLicenseFileName) Then
                Dim TmpLine() As String = File.ReadAllLines(PCLicenseFileName)
                Dim aLine() As String
                Dim Num As Integer
                Dim outFile As String = ""

                For Num = 0 To TmpLine.GetUpperBound(0)
                    ' Blank or whitespace-only lines are skipped, so they are not written back.
                    If TmpLine(Num).Trim <> "" Then
                        aLine = TmpLine(Num).Split(",")
                        If aLine(0).Trim = CN Then
                            'Do nothing; this line is deleted
                        Else
                            ' Kept lines are copied untrimmed and each ends with vbCrLf, so the
                            ' rewritten file ends with a line break.
                            outFile = outFile & TmpLine(Num) & vbCrLf
                        End If
                    End If
                Next
                ' This overwrites the whole file. If every line matched CN, the file is left empty
                ' rather than deleted.
                File.WriteAllText(PCLicenseFileName, outFile)
            Else
                'There are no computers with licenses for this cloud; 1/29/2017
                Return True
            End If
        End If

        ' d is never changed, so the result is True whenever no exception escapes; file errors
        ' surface as exceptions.
        Return d
    End Function
    ''' <summary>
    ''' Returns True while the license family of SN still has room for another PC, judged by how
    ''' many stored rows share its serial. It returns False when the seats are full or the prefix is
    ''' not a known seat count.
    ''' </summary>
    Public Function tpCheckIfPCLicenseIsUsed(SN As String) As Boolean
        Dim d As Boolean = True
        Dim licDT As DataTable
        ' SN must split into at least five dash-separated groups. Fewer throws
        ' IndexOutOfRangeException, and this method has no handler.
        Dim aSN() As String = SN.Split("-")
        Dim aCode As String = aSN(0)
        Dim bCode As String = aSN(1)
        Dim cCode As String = aSN(2)
        Dim dCode As String = aSN(3)
        Dim eCode As String = aSN(4)
        ' All five groups are trimmed before querying, so spaces around the dashes do not affect
        ' the match.
        licDT = taPC.GetDataByPCSN(aCode.Trim, bCode.Trim, cCode.Trim, dCode.Trim, eCode.Trim)
        Dim licNum As Integer
        ' The seat count comes from the untrimmed first group; for example, 2710 allows 10 rows.
        Select Case aCode
            Case "2701"
                licNum = 1
            Case "2705"
                licNum = 5
            Case "2710"
                licNum = 10
            Case "2725"
                licNum = 25
            Case Else
                Return False
        End Select
        ' With 2705 and five rows already stored, 5 >= 5 returns False. With four rows, the check
        ' falls through to True.
        If licDT.Rows.Count >= licNum Then Return False

        Return d
    End Function
    Public Function tpValidatePCSerialNumber(SN As String) As String
        '3/21/2018 - Don't think this is used any more. Checks out. Simplify later on.
        Dim d As String = "Valid"
        Dim MCX As Integer

        Try

            ' All five slices are taken before any check, so SN must be at least 27 characters.
            ' Anything shorter, including a bare "Eval", throws and the Catch returns "Invalid".
            ' The layout is: characters 0-3 code, 5-9 YearCode, 11-15 MonthCode, 17-20
            ' ExpirationCode, 22-26 MultPlxrCode. The separator characters are never checked.
            Dim Code As String = SN.Substring(0, 4)
            Dim YearCode As String = SN.Substring(5, 5)
            Dim MonthCode As String = SN.Substring(11, 5)
            Dim ExpirationCode As String = SN.Substring(17, 4)
            Dim MultPlxrCode As String = SN.Substring(22, 5)

            ' MCX is the letter gap the multiplexer group must show at the end. An "Eval" code
            ' skips every other check once the length is sufficient.
            Select Case Code
                Case "2701"
                    MCX = 2

                Case "2705"
                    MCX = 3

                Case "2710"
                    MCX = 4

                Case "2725"
                    MCX = 5

                Case "2750"
                    MCX = 6

                Case "Eval"
                    d = "Eval"
                    GoTo Label1

                Case Else
                    d = "Invalid"
                    GoTo Label1
            End Select

            If Not IsNumeric(YearCode) Then
                d = "Invalid"
                GoTo Label1
            End If

            ' The first letter of MonthCode maps A through L to months 01 through 12; any other
            ' letter is invalid.
            Dim MonthCodeFirstLetter As String = MonthCode.Substring(0, 1)
            Dim MonthCodeEncKey As String
            Select Case MonthCodeFirstLetter
                Case "A"
                    MonthCodeEncKey = "01"

                Case "B"
                    MonthCodeEncKey = "02"

                Case "C"
                    MonthCodeEncKey = "03"

                Case "D"
                    MonthCodeEncKey = "04"

                Case "E"
                    MonthCodeEncKey = "05"

                Case "F"
                    MonthCodeEncKey = "06"

                Case "G"
                    MonthCodeEncKey = "07"

                Case "H"
                    MonthCodeEncKey = "08"

                Case "I"
                    MonthCodeEncKey = "09"

                Case "J"
                    MonthCodeEncKey = "10"

                Case "K"
                    MonthCodeEncKey = "11"

                Case "L"
                    MonthCodeEncKey = "12"

                Case Else
                    d = "Invalid"
                    GoTo Label1
            End Select

            MonthCodeEncKey = MonthCodeEncKey & "-" & MonthCode.Substring(1, 2)

            ' This builds a yyyy-MM-dd string: MonthCode "C0524" gives "2024-03-05", which IsDate
            ' must accept.
            MonthCodeEncKey = "20" & MonthCode.Substring(3, 2) & "-" & MonthCodeEncKey

            'Check the encoded registration date
            If Not IsDate(MonthCodeEncKey) Then
                d = "Invalid"
                GoTo Label1
            End If

            'Check expiration
            Dim WorkNum As Integer
            ' The expected expiration digits are the last three digits of MonthCode characters 1-4
            ' times YearCode. For example, "C0524" with YearCode "00003" gives 524 * 3 = 1572, so
            ' ExpirationCode must be "T572". A product under 100 makes the three-character
            ' Substring throw, which the Catch reports as Invalid.
            WorkNum = CInt(MonthCode.Substring(1, 4))

            Dim n3 As Integer = CInt(YearCode)
            WorkNum = WorkNum * n3
            MonthCodeEncKey = WorkNum.ToString
            MonthCodeEncKey = MonthCodeEncKey.Substring(MonthCodeEncKey.Length - 3, 3)
            If ExpirationCode.Substring(0, 1) <> "T" Then
                d = "Invalid"
                GoTo Label1
            End If
            If MonthCodeEncKey.PadLeft(3, "0") <> ExpirationCode.Substring(1, 3) Then
                d = "Invalid"
                GoTo Label1
            End If

            'Check mult plxr code
            Dim mc1, mc2 As String
            Dim tmpResult As Integer
            ' Characters 1 and 4 of the multiplexer group must both be non-digits, and their
            ' character codes must differ by MCX. For 2710 (MCX 4), "xAxxE" passes because
            ' Asc("E") - Asc("A") = 4.
            mc1 = MultPlxrCode.Substring(1, 1)
            mc2 = MultPlxrCode.Substring(4, 1)
            'Check that mcodes are not numeric
            If Not IsNumeric(mc1) And Not IsNumeric(mc2) Then
                tmpResult = Asc(mc2) - Asc(mc1)
                If tmpResult = MCX Then
                    'Multiplexer code valid

                Else
                    d = "Invalid"
                    GoTo Label1
                End If
            Else
                d = "Invalid"
                GoTo Label1
            End If
        Catch
            ' Any out-of-range Substring, failed CInt or other exception in the block ends here as
            ' "Invalid".
            d = "Invalid"
        End Try

Label1:
        Return d

    End Function
    ''' <summary>
    ''' Checks a serial of the form CCCC-NNNNN-LDDYY-TXXX and, as a side effect, records the edition
    ''' flags in tpSysInfo. The return value is "Valid", "Eval" or "Invalid". Eval serials return
    ''' before any checksum is tested.
    ''' </summary>
    Public Function tpValidateSerialNumber(SN As String) As String
        'ver4.0.1936
        If SN Is Nothing Then Return "Invalid"
        ' Only lengths 21, 4 and 9 get past this line. The shorter forms only matter for Eval,
        ' because every other code is rejected again by the length-21 check below.
        If SN.Length <> 21 AndAlso (Not (SN.Length = 4) And Not (SN.Length = 9)) Then Return "Invalid"
        Dim CodeString As String = SN.Substring(0, 4)
        Dim tmpResult As Integer
        Dim WorkNum As Integer
        Dim tmpResultString As String
        Dim GoodSN As String = "Valid"

        ' Retail and Australian are not reset here, so a true value from an earlier call is kept.
        tpSysInfo.Std = False
        tpSysInfo.Pro = False
        tpSysInfo.Ent = False
        tpSysInfo.Eval = False

        Dim MC1, MC2 As String

        Select Case CodeString
            Case "3005"
                tpSysInfo.Retail = True
            Case "3010"
                tpSysInfo.Pro = True
            Case "3011"
                tpSysInfo.Pro = True
                tpSysInfo.Australian = True
            Case "3020"
                tpSysInfo.Ent = True
            Case "3021"
                tpSysInfo.Ent = True
                tpSysInfo.Australian = True
            Case "3030"
                tpSysInfo.Ent = True
            Case "Eval"
                tpSysInfo.Eval = True
                ' A 9-character form such as "Eval-3020" picks the edition from characters 5-8, as
                ' does a 21-character Eval serial. Unknown editions default to Pro.
                If SN.Length = 4 Then
                    'Default to Pro
                    tpSysInfo.Pro = True
                    Return "Eval"
                Else
                    Dim EvalSN As String = SN.Substring(5, 4)
                    Select Case EvalSN
                        Case "3005"
                            tpSysInfo.Retail = True
                        Case "3010"
                            tpSysInfo.Pro = True
                        Case "3011"
                            tpSysInfo.Pro = True
                            tpSysInfo.Australian = True
                        Case "3020"
                            tpSysInfo.Ent = True
                        Case "3021"
                            tpSysInfo.Ent = True
                            tpSysInfo.Australian = True
                        Case "3030"
                            tpSysInfo.Ent = True
                        Case Else
                            'Default to Pro
                            tpSysInfo.Pro = True
                    End Select
                End If

                Return "Eval"
            Case Else
                Return "Invalid"
        End Select
        If SN.Length <> 21 Then Return "Invalid"
        MC1 = SN.Substring(5, 5)
        MC2 = SN.Substring(11, 5)
        Dim ExpirationCodeIn As String = SN.Substring(17, 4)
        ' The last two digits of the product code join the checksum; for example, 3010 adds 10.
        tmpResult = CInt(CodeString.Substring(2, 2))

        'Test MCode input for numerals
        If Not IsNumeric(MC1) Then
            Return "Invalid"
        End If
        'Convert encoded expiration date
        Dim MCFirstLetter As String = MC2.Substring(0, 1)
        Select Case MCFirstLetter
            Case "A"
                tmpResultString = "01"
            Case "B"
                tmpResultString = "02"
            Case "C"
                tmpResultString = "03"
            Case "D"
                tmpResultString = "04"
            Case "E"
                tmpResultString = "05"
            Case "F"
                tmpResultString = "06"
            Case "G"
                tmpResultString = "07"
            Case "H"
                tmpResultString = "08"
            Case "I"
                tmpResultString = "09"
            Case "J"
                tmpResultString = "10"
            Case "K"
                tmpResultString = "11"
            Case "L"
                tmpResultString = "12"
            Case Else
                Return "Invalid"
        End Select
        tmpResultString = tmpResultString & "-" & MC2.Substring(1, 2)
        tmpResultString = "20" & MC2.Substring(3, 2) & "-" & tmpResultString

        'Check the encoded registration date
        If Not IsDate(tmpResultString) Then
            Return "Invalid"
        End If

        'Check expiration
        WorkNum = CInt(MC2.Substring(1, 4))

        Dim n3 As Integer = CInt(MC1)
        WorkNum = WorkNum * n3 + tmpResult
        tmpResultString = WorkNum.ToString
        tmpResultString = tmpResultString.Substring(tmpResultString.Length - 3, 3)
        If ExpirationCodeIn.Substring(0, 1) <> "T" Then
            Return "Invalid"
        End If
        If tmpResultString.PadLeft(3, "0") <> ExpirationCodeIn.Substring(1, 3) Then
            Return "Invalid"
        End If
        Return GoodSN
    End Function
    ''' <summary>
    ''' Reverses EncryptDate on the third dash-separated group of SN, rebuilding a year-month-day
    ''' string.
    ''' </summary>
    Public Function DecypherRegDate(SN As String) As String
        'ver4.0.1936
        Dim RegDate As String = "2000-01-01"

        ' Any failure, such as fewer than three groups or a group shorter than five characters,
        ' leaves the default "2000-01-01".
        Try

            Dim dateArray() As String = SN.Split("-")

            'get number value for registration month
            'first get registration month number encryption
            Dim MonthCodeWork As String = dateArray(2).Substring(0, 1)
            ' There is no Case Else, so an unrecognized letter stays in the result as the month
            ' text.
            Select Case MonthCodeWork
                Case "Y"
                    MonthCodeWork = "01"

                Case "U"
                    MonthCodeWork = "02"

                Case "R"
                    MonthCodeWork = "03"

                Case "O"
                    MonthCodeWork = "04"

                Case "L"
                    MonthCodeWork = "05"

                Case "I"
                    MonthCodeWork = "06"

                Case "F"
                    MonthCodeWork = "07"

                Case "C"
                    MonthCodeWork = "08"

                Case "Z"
                    MonthCodeWork = "09"

                Case "V"
                    MonthCodeWork = "10"

                Case "S"
                    MonthCodeWork = "11"

                Case "P"
                    MonthCodeWork = "12"
            End Select

            'Get day code
            Dim DateCodeWork As String = dateArray(2).Substring(1, 2)
            ' The day is stored as day plus 13, so "18" becomes "5". The result is not
            ' zero-padded, so the output can look like "2024-03-5".
            DateCodeWork = (Val(DateCodeWork) - 13.0).ToString()

            Dim YearCodeWork As String = dateArray(2).Substring(3, 2)
            ' The year is stored as the two-digit year plus 23; "47" gives 47 - 23 = 24, so the
            ' year becomes "2024".
            YearCodeWork = "20" & (Val(YearCodeWork) - 23.0).ToString()

            RegDate = YearCodeWork & "-" & MonthCodeWork & "-" & DateCodeWork

        Catch

        End Try

        Return RegDate
    End Function
    ''' <summary>
    ''' Encodes a date as month letter, then day + 13, then two-digit year + 23, the form
    ''' DecypherRegDate reads back. For example, 2024-03-05 gives "R" &amp; "18" &amp; "47" =
    ''' "R1847". The day part is always two digits (14-44), and the year part stays two digits for
    ''' years 00 to 76.
    ''' </summary>
    Public Function EncryptDate(FD As Date) As String
        Dim ed1 As String = Format(FD, "MM")
        Select Case Val(ed1)
            Case 1
                ed1 = "Y"
            Case 2
                ed1 = "U"
            Case 3
                ed1 = "R"
            Case 4
                ed1 = "O"
            Case 5
                ed1 = "L"
            Case 6
                ed1 = "I"
            Case 7
                ed1 = "F"
            Case 8
                ed1 = "C"
            Case 9
                ed1 = "Z"
            Case 10
                ed1 = "V"
            Case 11
                ed1 = "S"
            Case 12
                ed1 = "P"
        End Select

        ' Val turns "05" into 5 and the Double result formats without decimals, so the output is
        ' "18", not "18.0".
        Dim ed2 As String = FD.ToString("dd")
        ed2 = (Val(ed2) + 13.0).ToString()

        Dim ed3 As String = FD.ToString("yy")
        ed3 = (Val(ed3) + 23.0).ToString()


        EncryptDate = ed1 + ed2 + ed3

    End Function
End Module
