Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Xml.XPath
Partial Module tpClockMod

    'Items for the clocklist

    'Items for the system

    'TableAdapters

    'Get the stations from the cloud directory
    Public Sub GetClocksFromCloud()
        Dim I As Integer = 0, j As Integer
        Dim Stations() As String
        Dim SN As String

        ' Only these fields are reset. Location, Version, Cloud, idx, Network and LicenseNumber
        ' keep earlier values in any slot whose filling branch does not write them.
        For j = 0 To ClockCapacity
            ClockStns(j).Visible = False
            ClockStns(j).Name = ""
            ClockStns(j).Number = ""
            ClockStns(j).Type = ""
            ClockStns(j).TypePtr = 0
            ClockStns(j).NoOfTrans = 0
        Next j

        'PC Clocks
        If Not Directory.Exists(tpCloudPath.PCPath) Then
        Else
            ' Within a section, slot order follows the order in which GetDirectories returns the
            ' matching folders.
            Stations = Directory.GetDirectories(tpCloudPath.PCPath, "pc*")
            ' When no folder matches, GetDirectories returns an empty array, GetUpperBound(0) is
            ' -1, and the loop body never runs.
            For j = 0 To Stations.GetUpperBound(0)
                SN = Path.GetFileName(Stations(j))
                ' Drops the "pc" prefix, so "pc1234" gives "1234". The transaction files below are
                ' looked up under ComputerName, not under SN.
                SN = SN.Substring(2)
                Dim Ok As Boolean
                Dim PCstn As New PCStnRec
                ' PCstn's fields are read after this call. A False result skips the folder without
                ' writing or using a slot.
                Ok = GetPCClockCloudProperties(SN, PCstn)
                If Not Ok Then
                Else
                    ' A station at another location is skipped without using a slot.
                    If PCstn.Location <> tpSysInfo.Location Then
                    Else
                        With ClockStns(I)
                            .idx = I
                            .Location = PCstn.Location
                            .Name = PCstn.Name
                            .Number = PCstn.ComputerName
                            .Type = "PC"
                            .Version = PCstn.SoftwareVersion
                            .Visible = True
                            .Cloud = True
                            ' Five license parts joined with "-": product 12, serial 345, date 6,
                            ' version 7 and client 8 give "12-345-6-7-8".
                            .LicenseNumber = PCstn.ProductNumber & "-" & PCstn.SerialNumber & "-" & PCstn.DateNumber & "-" & PCstn.VersionNumber & "-" & PCstn.ClientNumber
                        End With
                        Dim fn As String
                        ' Both the ".csv" file and the one without an extension are checked, and
                        ' each that exists is scanned into the same slot.
                        fn = Path.Combine(Stations(j), "Trans-pc" & ClockStns(I).Number & ".csv")
                        If Not File.Exists(fn) Then
                        Else
                            ' Both scanner calls pass the same slot index I, so whatever they
                            ' record for this station goes to one slot.
                            Call tpScanPCDataFile(fn, I)
                        End If
                        fn = Path.Combine(Stations(j), "Trans-pc" & ClockStns(I).Number)
                        If Not File.Exists(fn) Then
                        Else
                            Call tpScanPCDataFile(fn, I)
                        End If
                        I += 1
                    End If
                End If
            Next j
        End If
        'Extreme Clocks
        If Not Directory.Exists(tpCloudPath.ExtremePath) Then
        Else
            Dim STR As String
            ' Only folders starting with "X" are considered. Their names are expected to carry a
            ' "2830-" or "2835-" serial after the X.
            Stations = Directory.GetDirectories(tpCloudPath.ExtremePath, "X*")
            For j = 0 To Stations.GetUpperBound(0)
                SN = Path.GetFileName(Stations(j))
                ' Replace drops every "X" in the folder name. For "X2830-123", SN becomes
                ' "2830-123", which is kept as the station number and is also used below to
                ' rebuild the folder path as "X" & SN.
                SN = SN.Replace("X", "")
                ' STR is used only for the numeric test below. For "2830-123", both Replace calls
                ' leave "123", which passes. For "2830-12a", they leave "12a", which fails, and
                ' that folder is skipped.
                STR = SN.Replace("2830-", "")
                STR = STR.Replace("2835-", "")
                If Not IsNumeric(STR) Then
                Else
                    Dim Ok As Boolean
                    Dim XSTN As New ExtremeStnRec
                    XSTN.SN = SN
                    ' XSTN.SN is set before this call, and the record's Location, Name and Version
                    ' are read after it. A False result skips the folder without using a slot.
                    Ok = GetExtremeCloudProperties(XSTN)
                    If Not Ok Then
                    Else
                        If XSTN.Location <> tpSysInfo.Location Then
                        Else
                            With ClockStns(I)
                                .idx = I 'Row
                                .Location = XSTN.Location
                                .Name = XSTN.Name
                                .Number = XSTN.SN
                                ' "2835-" in the serial marks an Extreme Blue; every other Extreme
                                ' folder is listed as plain Extreme.
                                If XSTN.SN.Contains("2835-") Then
                                    .Type = "Extreme Blue"
                                Else
                                    .Type = "Extreme"
                                End If
                                .Version = XSTN.Version
                                .Visible = True
                                .Cloud = True
                            End With
                            Dim fils() As String, FN As String, k As Integer
                            ' FN names the folder just returned by GetDirectories, for example
                            ' "X2830-123". For that reason no Exists check is made before
                            ' GetFiles.
                            FN = Path.Combine(tpCloudPath.ExtremePath, "X" & SN)
                            ClockStns(I).Cloud = True
                            ' GetFiles returns only the files directly in the folder, not those in
                            ' subfolders. Each file is passed through IsExtremeDataFile, and only
                            ' the files it accepts are scanned into slot I.
                            fils = Directory.GetFiles(FN)
                            For k = 0 To fils.GetUpperBound(0)
                                If Not IsExtremeDataFile(fils(k)) Then
                                Else
                                    Call tpScanExtremeDataFile(fils(k), I)
                                End If
                            Next k
                            I += 1
                        End If
                    End If
                End If
            Next j
        End If
        'Bririnia Clocks
        If Not Directory.Exists(tpCloudPath.BririniaPath) Then
        Else
            ' Only folders starting with "V" are considered. The rest of the name must be numeric.
            Stations = Directory.GetDirectories(tpCloudPath.BririniaPath, "V*")
            For j = 0 To Stations.GetUpperBound(0)
                SN = Path.GetFileName(Stations(j))
                ' "V1234" gives "1234"; a non-numeric remainder skips the folder.
                SN = SN.Substring(1)
                If Not IsNumeric(SN) Then
                Else
                    Dim Ok As Boolean
                    Dim BRIRINIA As New BririniaStnRec
                    BRIRINIA.SN = SN
                    ' BRIRINIA.SN is set before this call, and its Location, Name, Version and
                    ' EthernetEnabled are read after it.
                    Ok = GetBririniaCloudProperties(BRIRINIA)
                    If Not Ok Then
                    Else
                        If BRIRINIA.Location <> tpSysInfo.Location Then
                        Else
                            With ClockStns(I)
                                .idx = I
                                .Location = BRIRINIA.Location
                                .Name = BRIRINIA.Name
                                .Number = BRIRINIA.SN
                                .Type = "Bririnia"
                                .Version = BRIRINIA.Version
                                .Visible = True
                                .Cloud = True
                                ' In this cloud loader, Bririnia is the only device type whose
                                ' Network value is read from the station's properties.
                                .Network = BRIRINIA.EthernetEnabled
                            End With
                            Dim fils() As String, FN As String, k As Integer
                            FN = Path.Combine(tpCloudPath.BririniaPath, "V" & SN)
                            ' With no data folder the station is still listed, with zero
                            ' transactions.
                            If Not Directory.Exists(FN) Then
                            Else
                                ClockStns(I).Cloud = True
                                ' As with Extreme, only top-level files are listed, and
                                ' IsBririniaDataFile chooses which of them are scanned.
                                fils = Directory.GetFiles(FN)
                                For k = 0 To fils.GetUpperBound(0)
                                    If Not IsBririniaDataFile(fils(k)) Then
                                    Else
                                        Call tpScanBririniaDataFile(fils(k), I)
                                    End If
                                Next k
                            End If
                            I += 1
                        End If
                    End If
                End If
            Next j
        End If
        'Tapdrive Clocks
        If Not Directory.Exists(tpCloudPath.TapPath) Then
        Else
            ' Only folders starting with "tap" are considered. The rest of the name must be
            ' numeric.
            Stations = Directory.GetDirectories(tpCloudPath.TapPath, "tap*")
            For j = 0 To Stations.GetUpperBound(0)
                SN = Path.GetFileName(Stations(j))
                ' "tap1234" gives "1234".
                SN = SN.Substring(3)
                If Not IsNumeric(SN) Then
                Else
                    Dim Ok As Boolean
                    Dim TAP As New TapStnRec
                    TAP.SN = SN
                    ' TAP.SN is set before this call. A False result or a different location skips
                    ' the folder without using a slot.
                    Ok = GetTapCloudProperties(TAP)
                    If Not Ok Then
                    Else
                        If TAP.Location <> tpSysInfo.Location Then
                        Else
                            With ClockStns(I)
                                .idx = I
                                .Location = TAP.Location
                                .Name = TAP.Name
                                .Number = TAP.SN
                                .Type = "Tap"
                                .Version = TAP.Version
                                .Visible = True
                                .Cloud = True
                            End With
                            Dim fils() As String, FN As String, k As Integer
                            ' FN rebuilds the folder path from the numeric SN, so "tap1234" is
                            ' read from TapPath\tap1234.
                            FN = Path.Combine(tpCloudPath.TapPath, "tap" & SN)
                            ClockStns(I).Cloud = True
                            ' Only top-level files are listed, and IsTapDataFile chooses which of
                            ' them are scanned into slot I.
                            fils = Directory.GetFiles(FN)
                            For k = 0 To fils.GetUpperBound(0)
                                If Not IsTapDataFile(fils(k)) Then
                                Else
                                    Call tpScanTapDataFile(fils(k), I)
                                End If
                            Next k
                            I += 1
                        End If
                    End If
                End If
            Next j
        End If
        'Windows Android
        If Not Directory.Exists(tpCloudPath.aPhonePath) Then
        Else
            ' The Android section keeps its own STR, Loc, fn and k. Unlike the earlier sections,
            ' it reads the station's details from text files in its folder instead of calling a
            ' properties reader.
            Dim STR As String
            Dim Loc() As String
            Dim fn As String
            Dim k As Integer
            Stations = Directory.GetDirectories(tpCloudPath.aPhonePath, "aP*")
            For j = 0 To Stations.GetUpperBound(0)
                SN = Path.GetFileName(Stations(j))
                ' "aP1234" gives "1234"; the folder path is rebuilt from it below.
                SN = SN.Substring(2)
                If Not IsNumeric(SN) Then
                Else
                    STR = ""
                    ' STR is rebuilt from the numeric SN and names the same station folder that
                    ' was listed. Location.txt, name.txt and the scanned files are all looked up
                    ' under it.
                    STR = tpCloudPath.aPhonePath & "\aP" & SN
                    fn = ""
                    fn = Path.Combine(STR, "Location.txt")
                    ClockStns(I).Location = ""
                    If Not File.Exists(fn) Then
                    Else
                        ' ReadAllLines returns an empty array for an empty file, and Loc(0) then
                        ' throws, so Location.txt must hold at least one line. A missing file
                        ' leaves Location empty, which matches only an empty system location.
                        Loc = File.ReadAllLines(fn)
                        ClockStns(I).Location = Loc(0).Trim
                    End If
                    If tpSysInfo.Location <> ClockStns(I).Location Then
                    Else
                        fn = Path.Combine(STR, "name.txt")
                        ' "New Phone" is the name used when name.txt is missing.
                        ClockStns(I).Name = "New Phone"
                        If Not File.Exists(fn) Then
                        Else
                            Loc = File.ReadAllLines(fn)
                            ' Like Location.txt, name.txt must hold at least one line, because
                            ' Loc(0) on an empty file's result throws. The first line is trimmed
                            ' and used as the station name.
                            ClockStns(I).Name = Loc(0).Trim
                        End If
                        ClockStns(I).Type = "Android"
                        ClockStns(I).Visible = True
                        ' Number holds only the numeric part of the folder name. For "aP1234", it
                        ' holds "1234".
                        ClockStns(I).Number = SN
                        ClockStns(I).Network = False
                        ClockStns(I).NetworkConnection = False
                        If Not Directory.Exists(STR) Then
                        Else
                            Dim Tap() As String
                            ' GetFiles lists only the top-level files of the phone folder. Files
                            ' in its subfolders are not scanned for Android.
                            Tap = Directory.GetFiles(STR)
                            ClockStns(I).NoOfTrans = 0
                            For k = 0 To Tap.GetUpperBound(0)
                                ' Every file in the folder is passed to the scanner, including
                                ' Location.txt and name.txt; nothing is filtered here.
                                Call tpScanaPhoneDataFile(Tap(k), I)
                            Next k
                            I += 1
                        End If
                    End If
                End If
            Next j
        End If
        'iPhone
        If Not Directory.Exists(tpCloudPath.iPhonePath) Then
        Else
            Dim STR As String
            Dim Loc() As String
            Dim fn As String
            ' Only folders starting with "iP" are considered. The rest of the name must be
            ' numeric.
            Stations = Directory.GetDirectories(tpCloudPath.iPhonePath, "iP*")
            For j = 0 To Stations.GetUpperBound(0)
                SN = Path.GetFileName(Stations(j))
                ' "iP1234" gives "1234". Non-numeric remainders are skipped below.
                SN = SN.Substring(2)
                If Not IsNumeric(SN) Then
                Else
                    STR = ""
                    STR = tpCloudPath.iPhonePath & "\iP" & SN
                    fn = ""
                    fn = Path.Combine(STR, "Location.txt")
                    ' As for Android, Location is cleared and then read from the first trimmed
                    ' line of Location.txt. A missing file leaves it empty.
                    ClockStns(I).Location = ""
                    If Not File.Exists(fn) Then
                    Else
                        Loc = File.ReadAllLines(fn)
                        ClockStns(I).Location = Loc(0).Trim
                    End If
                    If tpSysInfo.Location <> ClockStns(I).Location Then
                    Else
                        fn = Path.Combine(STR, "name.txt")
                        ' "New Phone" stays as the name unless name.txt exists, and that file must
                        ' then hold at least one line.
                        ClockStns(I).Name = "New Phone"
                        If Not File.Exists(fn) Then
                        Else
                            Loc = File.ReadAllLines(fn)
                            ClockStns(I).Name = Loc(0).Trim
                        End If
                        ' iPhone stations are listed with Network and NetworkConnection both
                        ' False, the same as Android stations.
                        ClockStns(I).Type = "iPhone"
                        ClockStns(I).Visible = True
                        ClockStns(I).Number = SN
                        ClockStns(I).Network = False
                        ClockStns(I).NetworkConnection = False
                        If Not Directory.Exists(STR) Then
                        Else
                            Dim DirectoryArray() As String
                            Dim DataArray() As String
                            Dim ij As Integer, ik As Integer
                            ' Only files inside subfolders are scanned. Files directly in the iP
                            ' folder, such as Location.txt and name.txt, are not.
                            DirectoryArray = Directory.GetDirectories(STR)
                            ClockStns(I).NoOfTrans = 0
                            ' Each subfolder is listed in turn, and every file in it is passed to
                            ' the scanner with slot I. Files directly inside the iP folder are not
                            ' passed.
                            For ij = 0 To DirectoryArray.GetUpperBound(0)
                                DataArray = Directory.GetFiles(DirectoryArray(ij))
                                For ik = 0 To DataArray.GetUpperBound(0)
                                    Call tpScaniPhoneDataFile(DataArray(ik), I)
                                Next ik
                            Next ij
                            I += 1
                        End If
                    End If
                End If
            Next j
        End If
    End Sub
    'Checked on the system for the stations that belong to this location
    Public Sub GetClocksfromDatabase()
        ' Fills ClockStns from the database in the order phones, Tap, Extreme, PC, Bririnia. Here idx
        ' holds the row's PKey and TypePtr the row's index within its own table; in the cloud list
        ' idx is the slot number instead.
        Dim dtPhone As DataTable
        Dim dtTap As DataTable
        Dim dtPC As DataTable
        Dim dtExtreme As DataTable
        Dim dtBririnia As DataTable, I As Integer = 0, J As Integer
        Dim C As Integer = 0, D As Integer
        ' This local Path string hides System.IO.Path inside this method. That is why the PC
        ' section calls System.IO.Path.Combine with its full name.
        Dim Path As String, Fils() As String, M As Integer
        Dim DirectoryArray() As String, DataArray() As String, fn As String
        Dim DirectoryArray1() As String, DataArray1() As String

        ' Same partial reset as in GetClocksFromCloud.
        For J = 0 To ClockCapacity
            ClockStns(J).Visible = False
            ClockStns(J).Name = ""
            ClockStns(J).Number = ""
            ClockStns(J).Type = ""
            ClockStns(J).TypePtr = 0
            ClockStns(J).NoOfTrans = 0
        Next J

        'Windows Android
        Dim ij As Integer
        Try
            dtPhone = taPhone.GetData()
        Catch
        End Try
        Dim ik As Integer
        Try
            If dtPhone.Rows.Count <= 0 Then
            Else
                For ij = 0 To dtPhone.Rows.Count - 1
                    ' Each phone row has its own Try. A failure on one row, such as a DBNull in
                    ' LogicalName, Location or PhoneNumber, stops only that row, and the loop goes
                    ' on with the next row.
                    Try
                    With dtPhone.Rows(ij)
                        ' TypePtr holds the row's position in dtPhone (0 for the first row, 1 for
                        ' the second, and so on), not its slot number.
                        ClockStns(I).TypePtr = ij
                        ' The Type column decides which folder is scanned in the Select Case
                        ' below. A type that matches no Case is still listed, with no folder
                        ' scanned.
                        ClockStns(I).Type = .Item("Type")
                        ClockStns(I).Visible = True
                        ClockStns(I).Name = .Item("LogicalName")
                        ClockStns(I).Location = .Item("Location")
                        ' Number is the PhoneNumber column. For an iPhone row whose PhoneNumber is
                        ' "1234", the folder scanned is iPhonePath\iP1234, the same name the cloud
                        ' loader lists.
                        ClockStns(I).Number = .Item("PhoneNumber")
                        ClockStns(I).idx = .Item("PKey")
                        ClockStns(I).Network = False
                        ClockStns(I).NetworkConnection = False
                        Path = ""
                        Select Case ClockStns(I).Type
                            Case "iPhone"
                                Path = tpCloudPath.iPhonePath & "\iP" & ClockStns(I).Number
                                If Not Directory.Exists(Path) Then
                                Else
                                    ' As in the cloud loader, only files inside the iPhone
                                    ' folder's subfolders are scanned.
                                    DirectoryArray = Directory.GetDirectories(Path)
                                    ClockStns(I).NoOfTrans = 0
                                    For ik = 0 To DirectoryArray.GetUpperBound(0)
                                        DataArray = Directory.GetFiles(DirectoryArray(ik))
                                        For M = 0 To DataArray.GetUpperBound(0)
                                            Call tpScaniPhoneDataFile(DataArray(M), I)
                                        Next M
                                    Next ik
                                End If
                            Case "Android"
                                Path = tpCloudPath.aPhonePath & "\aP" & ClockStns(I).Number
                                If Not Directory.Exists(Path) Then
                                Else
                                    ' As in the cloud loader, every top-level file in the Android
                                    ' folder is passed to the scanner, with no filter.
                                    DataArray = Directory.GetFiles(Path)
                                    ClockStns(I).NoOfTrans = 0
                                    For ik = 0 To DataArray.GetUpperBound(0)
                                        Call tpScanaPhoneDataFile(DataArray(ik), I)
                                    Next ik
                                End If
                            ' Windows phones get no folder scan, so their count stays 0.
                            Case "Windows"
                            Case "XBlue Android"
                                ' XBlue Android reads aXPhonePath but keeps the "aP" folder
                                ' prefix, and only files inside its subfolders are scanned.
                                Path = tpCloudPath.aXPhonePath & "\aP" & ClockStns(I).Number
                                If Not Directory.Exists(Path) Then
                                Else
                                    ' This case uses separate arrays and counters
                                    ' (DirectoryArray1, DataArray1, C and D) for its subfolder
                                    ' scan.
                                    DirectoryArray1 = Directory.GetDirectories(Path)
                                    ClockStns(I).NoOfTrans = 0
                                    For C = 0 To DirectoryArray1.GetUpperBound(0)
                                        DataArray1 = Directory.GetFiles(DirectoryArray1(C))
                                        For D = 0 To DataArray1.GetUpperBound(0)
                                            Call tpScanaXPhoneDataFile(DataArray1(D), I)
                                        Next D
                                    Next C
                                End If
                            Case "XBlue iPhone"
                                ' XBlue iPhone reads iXPhonePath with the "iP" prefix, scanning
                                ' subfolders as for iPhone.
                                Path = tpCloudPath.iXPhonePath & "\iP" & ClockStns(I).Number
                                If Not Directory.Exists(Path) Then
                                Else
                                    DirectoryArray = Directory.GetDirectories(Path)
                                    ClockStns(I).NoOfTrans = 0
                                    For ik = 0 To DirectoryArray.GetUpperBound(0)
                                        DataArray = Directory.GetFiles(DirectoryArray(ik))
                                        For M = 0 To DataArray.GetUpperBound(0)
                                            Call tpScaniXPhoneDataFile(DataArray(M), I)
                                        Next M
                                    Next ik
                                End If
                        End Select
                        I += 1
                    End With
                    Catch
                        ClockStns(I).Visible = False
                        ClockStns(I).NoOfTrans = 0
                    End Try
                Next ij
            End If
        Catch
        End Try
        Dim SN As String
        Try
            ' The Tap read and all Tap rows share one Try with an empty Catch. An exception on any
            ' row abandons the remaining Tap rows. The slot being filled is not advanced and may
            ' keep Visible True until the next section overwrites it.
            dtTap = taTap.GetData()
            If dtTap.Rows.Count <= 0 Then
            Else
                For J = 0 To dtTap.Rows.Count - 1
                    With dtTap.Rows(J)
                        ClockStns(I).TypePtr = J
                        ClockStns(I).Type = "Tap"
                        ClockStns(I).Visible = True
                        ' LogicalName, SerialNumber, PKey and Cloud are read without a DBNull
                        ' check. A DBNull in any of them throws into the section's Catch.
                        ClockStns(I).Name = .Item("LogicalName")
                        ClockStns(I).Number = .Item("SerialNumber")
                        If IsDBNull(.Item("Location")) Then
                            ClockStns(I).Location = ""
                        Else
                            ClockStns(I).Location = .Item("Location")
                        End If

                        ClockStns(I).idx = .Item("PKey")
                        ' The Cloud column sets the first value. An existing cloud folder below
                        ' replaces it with True.
                        ClockStns(I).Cloud = .Item("Cloud")
                        ClockStns(I).Network = False
                        ClockStns(I).NetworkConnection = False
                        SN = ClockStns(I).Number
                        ' "2880-1234" gives "1234", matching the folder "tap1234".
                        SN = SN.Replace("2880-", "")

                        ClockStns(I).NoOfTrans = 0
                        If Not Directory.Exists(tpCloudPath.TapPath) Then
                        Else
                            ' For serial "2880-1234", Path is TapPath\tap1234. A serial without
                            ' "2880-" is used as it stands.
                            Path = tpCloudPath.TapPath & "\tap" & SN
                            If Not Directory.Exists(Path) Then
                            Else
                                ' An existing cloud folder sets Cloud to True, whatever the
                                ' database column held.
                                ClockStns(I).Cloud = True
                                Fils = Directory.GetFiles(Path)
                                For M = 0 To Fils.GetUpperBound(0)
                                    ' Contains tests the full path and is case-sensitive; only
                                    ' paths containing "Trans-tap" are scanned.
                                    If Fils(M).Contains("Trans-tap") Then
                                        Call tpScanTapDataFile(Fils(M), I)
                                    End If
                                Next M
                            End If
                        End If
                        I += 1
                    End With
                Next J
            End If
        Catch
        End Try
        ' Unlike the phone and Tap tables, this read and the rows below have no Try. A database
        ' error or a DBNull in an unchecked column propagates to the caller, with the earlier
        ' slots already filled.
        dtExtreme = taExtreme.GetData()
        ' taExtreme.GetData above has no Try. If it throws, neither the Extreme, PC nor Bririnia
        ' sections run.
        If dtExtreme.Rows.Count <= 0 Then
        Else
            For J = 0 To dtExtreme.Rows.Count - 1
                With dtExtreme.Rows(J)
                    ' TypePtr is the row's index in dtExtreme. The type starts as "Extreme" and is
                    ' changed only for "2835-" serials.
                    ClockStns(I).TypePtr = J
                    ClockStns(I).Visible = True
                    ClockStns(I).Name = .Item("LogicalName")
                    ClockStns(I).Number = .Item("SerialNumber")
                    ClockStns(I).Type = "Extreme"
                    ' This tests "2835-" with the dash, as the cloud loader does, so only such
                    ' serials are listed as Extreme Blue.
                    If ClockStns(I).Number.Contains("2835-") Then
                        ClockStns(I).Type = "Extreme Blue"
                    End If
                    If IsDBNull(.Item("Location")) Then
                        ClockStns(I).Location = ""
                    Else
                        ClockStns(I).Location = .Item("Location")
                    End If

                    ' Cloud, PKey, LogicalName and SerialNumber have no DBNull check here. Only
                    ' Location falls back to "".
                    ClockStns(I).Cloud = .Item("Cloud")
                    ClockStns(I).idx = .Item("PKey")
                    ClockStns(I).NoOfTrans = 0
                    ClockStns(I).Network = False
                    ClockStns(I).NetworkConnection = False
                    SN = ClockStns(I).Number
                    ' Only "2830-" is stripped: "2830-5678" looks in "X5678", while "2835-5678"
                    ' looks in "X2835-5678".
                    SN = SN.Replace("2830-", "")

                    If Not Directory.Exists(tpCloudPath.ExtremePath) Then
                    Else
                        ' For serial "2830-5678", Path is ExtremePath\X5678. The folder must exist
                        ' before its files are listed and filtered by IsExtremeDataFile.
                        Path = tpCloudPath.ExtremePath & "\X" & SN
                        If Not Directory.Exists(Path) Then
                        Else
                            ClockStns(I).Cloud = True
                            Fils = Directory.GetFiles(Path)
                            For M = 0 To Fils.GetUpperBound(0)
                                If Not IsExtremeDataFile(Fils(M)) Then
                                Else
                                    Call tpScanExtremeDataFile(Fils(M), I)
                                End If
                            Next M
                        End If
                    End If

                    ' Every Extreme row takes a slot, whatever its location and whether or not a
                    ' cloud folder exists.
                    I += 1
                End With
            Next J
        End If
        ' This read also has no Try, so a failure here leaves the phone, Tap and Extreme slots
        ' filled and does not run the Bririnia section.
        dtPC = taPC.GetData()
        If dtPC.Rows.Count <= 0 Then
        Else
            For J = 0 To dtPC.Rows.Count - 1
                With dtPC.Rows(J)
                    Dim Loc As String
                    If IsDBNull(.Item("Location")) Then
                        Loc = ""
                    Else
                        Loc = .Item("Location")
                    End If
                    ' PC rows are filtered by location only on a remote system; otherwise every PC
                    ' row is listed. Phone, Tap, Extreme and Bririnia rows are listed whatever their
                    ' location.
                    If tpSysInfo.Remote = True AndAlso (tpSysInfo.Location <> Loc) Then
                    Else
                        ' TypePtr is J, the row's index in dtPC. When earlier rows were skipped by
                        ' the filter, TypePtr values in the slot list have gaps, but each one
                        ' still points to its own row.
                        ClockStns(I).TypePtr = J
                        ClockStns(I).Type = "PC"
                        ClockStns(I).Visible = True
                        ' ComputerName becomes the station number, and the folder and transaction
                        ' file names below are built from it.
                        ClockStns(I).Number = .Item("ComputerName")
                        If IsDBNull(.Item("ClockName")) Then
                            ' When ClockName is DBNull, "PC Clock" is the name shown.
                            ClockStns(I).Name = "PC Clock"
                        Else
                            ClockStns(I).Name = .Item("ClockName")
                        End If
                        If IsDBNull(.Item("Location")) Then
                            ClockStns(I).Location = ""
                        Else
                            ClockStns(I).Location = .Item("Location")
                        End If
                        ClockStns(I).Cloud = .Item("Cloud")
                        Dim ZN As String = ClockStns(I).Number
                        ClockStns(I).NoOfTrans = 0
                        ClockStns(I).Network = False
                        ClockStns(I).NetworkConnection = False
                        ' The license string uses the same five-part format as the cloud loader.
                        ' For example, columns 12, 345, 6, 7 and 8 give "12-345-6-7-8".
                        ClockStns(I).LicenseNumber = .Item("ProductNumber") & "-" & .Item("SerialNumber") & "-" & .Item("DateNumber") & "-" & .Item("VersionNumber") & "-" & .Item("ClientNumber")

                        If Not Directory.Exists(tpCloudPath.PCPath) Then
                        Else
                            ' The folder is "pc" followed by ComputerName, the same naming the
                            ' cloud loader lists with "pc*".
                            Path = tpCloudPath.PCPath & "\pc" & ClockStns(I).Number
                            If Not Directory.Exists(Path) Then
                            Else
                                ClockStns(I).Cloud = True
                                fn = System.IO.Path.Combine(Path, "Trans-pc" & ClockStns(I).Number & ".csv")
                                If Not File.Exists(fn) Then
                                Else
                                    Call tpScanPCDataFile(fn, I)
                                End If
                                fn = System.IO.Path.Combine(Path, "Trans-pc" & ClockStns(I).Number)
                                If Not File.Exists(fn) Then
                                Else
                                    Call tpScanPCDataFile(fn, I)
                                End If
                            End If
                        End If
                        I += 1
                    End If
                End With
            Next J
        End If
        ' Bririnia rows are read last, so they fill the slots after all phone, Tap, Extreme and PC
        ' stations.
        dtBririnia = taBririnia.GetData()
        If dtBririnia.Rows.Count <= 0 Then
        Else
            For J = 0 To dtBririnia.Rows.Count - 1
                With dtBririnia.Rows(J)
                    ' TypePtr is the row's index in dtBririnia, and idx is its PKey. This matches
                    ' the other database sections.
                    ClockStns(I).TypePtr = J
                    ClockStns(I).Type = "Bririnia"
                    ClockStns(I).Visible = True
                    ClockStns(I).Name = .Item("LogicalName")
                    ClockStns(I).Number = .Item("SerialNumber")
                    If IsDBNull(.Item("Location")) Then
                        ClockStns(I).Location = ""
                    Else
                        ClockStns(I).Location = .Item("Location")
                    End If
                    ' As in the other tables, the Cloud column is read directly and then replaced
                    ' with True when the station's cloud folder exists.
                    ClockStns(I).Cloud = .Item("Cloud")
                    ClockStns(I).idx = .Item("PKey")
                    ClockStns(I).NoOfTrans = 0
                    ' Network comes from Ethernet_Enabled. A DBNull there throws, and this block
                    ' has no Try.
                    ClockStns(I).Network = .Item("Ethernet_Enabled")
                    ClockStns(I).NetworkConnection = False
                    Dim VN As String
                    VN = ClockStns(I).Number
                    ' "4520-1234" gives "1234", matching the folder "V1234".
                    VN = VN.Replace("4520-", "")

                    If Not Directory.Exists(tpCloudPath.BririniaPath) Then
                    Else
                        ' For serial "4520-1234", Path is BririniaPath\V1234. Only files that
                        ' IsBririniaDataFile accepts are scanned.
                        Path = tpCloudPath.BririniaPath & "\V" & VN
                        If Not Directory.Exists(Path) Then
                        Else
                            ClockStns(I).Cloud = True
                            Fils = Directory.GetFiles(Path)
                            For M = 0 To Fils.GetUpperBound(0)
                                If Not IsBririniaDataFile(Fils(M)) Then
                                Else
                                    Call tpScanBririniaDataFile(Fils(M), I)
                                End If
                            Next M
                        End If
                    End If

                    I += 1
                End With
            Next J
        End If
    End Sub

End Module
