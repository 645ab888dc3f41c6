Imports System.IO
Imports Xunit
Imports ralbeRix
Imports ralbeRix.tpClockMod

' Importing punches into tblTransactions through ralbeRix's own readers, on a temporary copy of the
' databases: one company (rounding to the nearest 15 minutes), one shift (08:00-17:00, lunch
' 12:00-12:30, every day; a clock-in up to 10 minutes early snaps to the start, one more than 5
' minutes late is late) and one profile (UserID 7, iButton 0000001A2B3C, snap-to on).
Public Class ImportTests
    Implements IDisposable

    Private ReadOnly Root As String
    Private ReadOnly Data As String
    ' One main window for all the tests: Mono keeps an inotify instance for each of its designer
    ' folder watchers for good, so a new window for each test would use them up.
    Private Shared ReadOnly Window As New Lazy(Of FrmMain)(AddressOf MainWindow)
    Private ReadOnly Main As FrmMain = Window.Value
    Private ReadOnly OldData As String
    Private ReadOnly OldNetwork As String
    Private Const IB As String = "0000001A2B3C"

    Public Sub New()
        Root = Path.Combine(Path.GetTempPath(), "ImportTests" & Guid.NewGuid().ToString("N")) & "/"
        Directory.CreateDirectory(Root)
        Data = Root & "tpData.mdb"
        Dim repo As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(New Uri(GetType(ImportTests).Assembly.CodeBase).LocalPath), "../../../.."))
        Sql(Data, File.ReadAllText(Path.Combine(repo, "ralbeRix/Database/tpData.sql")))
        Sql(Root & "tpNetwork.mdb", File.ReadAllText(Path.Combine(repo, "ralbeRix/Database/tpNetwork.sql")))
        Sql(Data, "INSERT INTO tblCompany (idxCompany, NameCompany, PayCycle, WeekDefinition, TimePeriod, RoundingType, RoundingMinutes) VALUES (1, 'Co', 'Weekly', 0, '1899-12-30 00:00:00', 1, 15);" &
            "INSERT INTO tblOvertime (idxOvertime, NameOvertime) VALUES (1, 'None');" &
            "INSERT INTO tblPayType (idxPayType, NamePayType, Hourly, ptrOvertime) VALUES (1, 'Hourly', 1, 1);" &
            "INSERT INTO tblHolidays (idxHoliday, NameHoliday) VALUES (1, 'None');" &
            "INSERT INTO tblDepartment VALUES (1, 'Dept');" &
            "INSERT INTO tblPerson (idxPerson, NameLong) VALUES (1, 'Pat Doe');" &
            "INSERT INTO tblLocation VALUES (1, 'Main', 1, 0);" &
            "INSERT INTO tblShift (idxShift, NameShift, EnableMon, EnableTue, EnableWed, EnableThu, EnableFri, EnableSat, EnableSun, " & Days("Begin") & Days("End") & Days("LunchBegin") & Days("LunchEnd") &
            "DayBoundary, SnapInBeforeEnable, SnapInBeforeTime, InLateEnable, InLateTime, InEarlyTime, OutEarlyTime, OutLateTime, LunchInEarlyTime, LunchInLateTime, LunchOutEarlyTime, LunchOutLateTime) VALUES (1, 'Day', 1, 1, 1, 1, 1, 1, 1, " &
            Times("08:00") & Times("17:00") & Times("12:00") & Times("12:30") & "'1899-12-30 00:00:00', 1, 10, 1, 5, 0, 0, 5, 0, 0, 0, 0);" &
            "INSERT INTO tblProfile (idxProfile, ptrPerson, UserID, NameDisplay, iButton, Active, SnapToEnable, OnTimeEnable, ptrCompany, ptrShift, ptrDepartment, ptrPayType, ptrHoliday, ptrLocation) " &
            "VALUES (10, 1, 7, 'Pat', '" & IB & "', 1, 1, 1, 1, 1, 1, 1, 1, 1);")
        OldData = ralbeRix.My.MySettings.Default.TPDataConnectionString
        OldNetwork = ralbeRix.My.MySettings.Default.tpNetworkConnectionString
        ralbeRix.My.MySettings.Default("TPDataConnectionString") = TPUtilityMod.TPChangeDatabaseDataSource(OldData, Data)
        ralbeRix.My.MySettings.Default("tpNetworkConnectionString") = TPUtilityMod.TPChangeDatabaseDataSource(OldNetwork, Root & "tpNetwork.mdb")
        TPRegistryMod.TPDataPath.Root = Root
        TPRegistryMod.TPDataPath.Database = Data
        UpdatetpNetworkDatabase()
        For Each ta In New Object() {taExtreme, taBririnia, taPhone, taTap, taPC, taLocation, taCompany}
            ta.Connection.ConnectionString = If(ta Is taLocation OrElse ta Is taCompany, ralbeRix.My.MySettings.Default.TPDataConnectionString, ralbeRix.My.MySettings.Default.tpNetworkConnectionString)
        Next
        ClkIndex = 0
        tpLogin.IdxUser = 1 ' as the window's start sets it
        tpSysInfo.Remote = False
        tpSettings.DaylightSaving = False
        Array.Clear(ClockStns, 0, ClockStns.Length)
        ClockStns(0) = New ClockRec With {.Name = "Front", .Location = "", .Number = "2880-123456", .Type = "Tap"}
        Valid_Count = 0 : Invalid_Count = 0 : Duplicate_Count = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ralbeRix.My.MySettings.Default("TPDataConnectionString") = OldData
        ralbeRix.My.MySettings.Default("tpNetworkConnectionString") = OldNetwork
        Directory.Delete(Root, True)
    End Sub

    ' The main window with its station controls listed as its start lists them.
    Private Shared Function MainWindow() As FrmMain
        Dim form As New FrmMain
        For Each list In {"PicStnlst:picStn", "lblStnLst:lblStn", "lblConnLst:lblConn"}
            Dim field As Reflection.FieldInfo = GetType(FrmMain).GetField(list.Split(":"c)(0), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim items As Array = Array.CreateInstance(field.FieldType.GetElementType(), 40)
            For i As Integer = 0 To 39
                items.SetValue(form.Controls.Find(list.Split(":"c)(1) & i, True)(0), i)
            Next
            field.SetValue(form, items)
        Next
        Return form
    End Function

    Private Shared Function Days(col As String) As String
        Return col & "Mon, " & col & "Tue, " & col & "Wed, " & col & "Thu, " & col & "Fri, " & col & "Sat, " & col & "Sun, "
    End Function

    Private Shared Function Times(t As String) As String
        Return String.Concat(Enumerable.Repeat("'1899-12-30 " & t & ":00', ", 7))
    End Function

    ' Runs SQL on an SQLite file with the sqlite3 program.
    Friend Shared Function Sql(db As String, script As String) As String
        Dim p As New Process With {.StartInfo = New ProcessStartInfo("sqlite3", "-separator , """ & db & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}}
        p.Start()
        p.StandardInput.Write(script)
        p.StandardInput.Close()
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    Private Function Punches() As String()
        Return Sql(Data, "SELECT Status, TransDate, CalcAsTransDate, OnTimeStatus, OnTimeAmount, TransTotal, TransType, StationName FROM tblTransactions ORDER BY TransDate;").Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Shared Function Today(t As String) As String
        Return Date.Today.ToString("yyyy-MM-dd") & " " & t
    End Function

    ' Runs a job while a timer answers its modal windows as a user would: a message box is read and
    ' closed with Reply, another dialog gets its button named Press clicked. Returns what was shown.
    Private Reply As DialogResult = DialogResult.OK
    Private Press As String = "btnYes"
    Private Fill As Func(Of Form, Boolean)
    Private Function Answering(job As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f Is Main OrElse Not f.Visible OrElse Not f.Modal Then Continue For
                                   Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   If text IsNot Nothing Then
                                       shown.Add(CStr(text.GetValue(f)))
                                       f.DialogResult = Reply
                                   ElseIf Fill Is Nothing OrElse Not Fill(f) Then
                                       shown.Add(f.Name)
                                       CType(f.Controls.Find(Press, True)(0), Button).PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            job()
        Finally
            t.Dispose()
        End Try
        Return shown
    End Function

    ' Tap: Trans-tap file lines status,iButton(14),date; punches land with snap-to, rounding and
    ' on-time status, the profile's totals are recalculated, the orphan is counted and the file is
    ' archived; the main window's menu command shows the results.
    <Fact>
    Public Sub TapImportFromCloudFolder()
        tpCloudPath.TapPath = Root & "Tap"
        Dim f As String = Root & "Tap/tap123456/Trans-tap123456.csv"
        Directory.CreateDirectory(Path.GetDirectoryName(f))
        File.WriteAllLines(f, {"IN," & IB & "01," & Today("07:55"), "OUT," & IB & "01," & Today("17:02"), "IN,99999999999901," & Today("09:00")})

        Dim shown = Answering(Sub() Click("cmnuGetTapTrans_Click"))

        Assert.Contains("2 imported transactions", shown(0))
        Assert.Contains("1 orphan", shown(0))
        Assert.Equal({"1," & Today("07:55:00") & "," & Today("08:00:00") & ",0,0,-1000000,71,Front",
                      "0," & Today("17:02:00") & "," & Today("17:00:00") & ",0,0,540,71,Front"}, Punches())
        Assert.False(File.Exists(f))
        Assert.Single(Directory.GetFiles(Root & "Tap/Archive"))
    End Sub

    ' Android: a user on the phone but not in the database is offered for adding (yes, and the
    ' profile form saved), so that user's punch is matched too; a punch imported once is counted as
    ' a duplicate when it comes again, not stored twice; the phone's folder becomes a station.
    <Fact>
    Public Sub AndroidImportAddsPhoneUserAndCountsDuplicates()
        tpCloudPath.aPhonePath = Root & "aPhone"
        tpCloudPath.Root = Root
        Dim dir As String = Root & "aPhone/aP5551234/"
        Directory.CreateDirectory(dir)
        File.WriteAllText(dir & "name.txt", "Van phone")
        File.WriteAllText(dir & "9.csv", "1,Sam,9,0000000000000000," & Today("08:00") & ",0,0,0,0,0,0,0,Co,Main,Dept,Day,Hourly,Van,,1,0,0,0,0,0,0,0,0")
        ClockStns(0) = New ClockRec With {.Name = "Van phone", .Location = "", .Number = "5551234", .Type = "Android"}
        Reply = DialogResult.Yes
        Press = "btnSave"

        File.WriteAllLines(dir & "Trans-aP5551234.csv", {"1,x,7," & Today("08:20"), "1,x,9," & Today("08:00")})
        Dim first = Answering(Sub() Click("cmnuImportData_Click"))
        File.WriteAllLines(dir & "Trans-aP5551234.csv", {"1,x,7," & Today("08:20")})
        Dim second = Answering(Sub() Click("cmnuImportData_Click"))

        Assert.Contains("in the phone but not in ZalvaRex Central", first(0))
        Assert.Equal("FrmProfile", first(1))
        Assert.Contains("2 imported transactions" & vbCrLf & "0 orphan transactions" & vbCrLf & "0 duplicate", first(2))
        Assert.Contains("0 imported transactions" & vbCrLf & "0 orphan transactions" & vbCrLf & "1 duplicate", second(0))
        Assert.Equal({"1," & Today("08:00:00") & "," & Today("08:00:00") & ",0,0,-1000000,26,Van phone",
                      "1," & Today("08:20:00") & "," & Today("08:15:00") & ",2,20,-1000000,26,Van phone"}, Punches())
        Assert.Equal("Sam", Sql(Data, "SELECT NameDisplay FROM tblProfile WHERE UserID = 9;"))
        Assert.Equal("Van phone", taPhone.GetName("5551234").Trim())
    End Sub

    ' iPhone: each of the phone's folders holds a SETUP file (a user not in the database is offered,
    ' declined here) and punch files, whose XBlue lines carry one field more before the date; both
    ' are imported, the files archived and the emptied folder removed.
    <Fact>
    Public Sub IPhoneImportReadsSetupAndBothLineForms()
        tpCloudPath.iPhonePath = Root & "ios"
        Dim dir As String = Root & "ios/iP5550000/d1/"
        Directory.CreateDirectory(dir)
        File.WriteAllLines(dir & "SETUP.csv", {"12,Lee,Ann"})
        File.WriteAllLines(dir & "Trans-1.csv", {"IN,7,x," & Today("07:58") & ",a,b,c", "OUT,7,x,extra," & Today("17:02") & ",a,b,c"})
        ClockStns(0) = New ClockRec With {.Name = "Boss phone", .Location = "", .Number = "5550000", .Type = "iPhone"}
        Reply = DialogResult.No

        Dim shown = Answering(Sub() Click("cmnuImportData_Click"))

        Assert.Contains("Profile Name: Lee, Ann", shown(0))
        Assert.Contains("2 imported transactions", shown(1))
        Assert.Equal({"1," & Today("07:58:00") & "," & Today("08:00:00") & ",0,0,-1000000,26,Boss phone",
                      "0," & Today("17:02:00") & "," & Today("17:00:00") & ",0,0,540,26,Boss phone"}, Punches())
        Assert.False(Directory.Exists(dir))
        Assert.Equal("0", Sql(Data, "SELECT COUNT(*) FROM tblProfile WHERE UserID = 12;"))
    End Sub

    ' Extreme, from the cloud folder: a .DAT file of header records (51: serial ...) and punches
    ' (status and year, month, day, hour, minute, second, iButton); a line repeated in the file
    ' is counted once as a duplicate.
    <Fact>
    Public Sub ExtremeImportFromCloudFolder()
        tpCloudPath.ExtremePath = Root & "Extreme"
        tpDriveLetter = ""
        Directory.CreateDirectory(Root & "Extreme/X12345")
        File.WriteAllLines(Root & "Extreme/X12345/X1234500.DAT", ExtremeFile("261215170200", "261215170200").Concat({""}))
        ClockStns(0) = New ClockRec With {.Name = "Dock", .Location = "", .Number = "2830-12345", .Type = "Extreme"}

        Dim shown = Answering(Sub() Click("cmnuGetExtremeTrans_Click"))

        Assert.Contains("1 imported transactions" & vbCrLf & "0 orphan transactions" & vbCrLf & "1 duplicate", shown(0))
        Assert.Equal({"0,2026-12-15 17:02:00,2026-12-15 17:00:00,0,0,-1000001,27,Dock"}, Punches())
    End Sub

    Private Shared Function ExtremeFile(ParamArray punches() As String) As String()
        Dim lines As New List(Of String) From {"51:283012345", "52:2601010800", "53:1.00  ", "54:Dock            ", "55:Co              ", "56:2612010800", "57:2601010800", "58:0000100002"}
        For Each p In punches
            lines.Add(p & IB)
        Next
        Return lines.ToArray()
    End Function

    ' USB stick: a tmpfs mounted under /media holding the V4520 marker is found as the stick; its
    ' Extreme file from an unknown clock asks whether to add the clock (yes here): the clock is
    ' stored and its punches imported.
    <Fact>
    Public Sub UsbStickAddsNewExtremeAndImports()
        Dim mnt As String = "/media/ImportTests" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Directory.CreateDirectory(mnt)
        Assert.Equal(0, Run("mount", "-t tmpfs /dev/ImportTestsUSB " & mnt))
        Try
            File.WriteAllText(mnt & "/V4520", "")
            File.WriteAllLines(mnt & "/X1234500.DAT", ExtremeFile("261215170200"))
            Assert.True(File.Exists(TPUtilityMod.tpGetUSBDrive() & "V4520"))
            Dim drive As String = mnt & "/"
            Assert.Equal(1, CheckforExtremeDataOnUSBDrive(drive, "2830-12345"))
            Dim msg As String = "", transfer As Boolean, import As Boolean

            Dim shown = Answering(Sub() Main.ProcessExtremeUSBFile(drive & "X1234500.DAT", msg, transfer, import))

            Assert.Equal({"DiaExtremeNewClkQuestion"}, shown)
            Assert.True(import)
            Assert.Equal(1, CInt(taExtreme.ExtremeCount("2830-12345")))
            Assert.Equal({"0,2026-12-15 17:02:00,2026-12-15 17:00:00,0,0,-1000001,27,Dock"}, Punches())
        Finally
            Run("umount", mnt)
            Directory.Delete(mnt)
        End Try
    End Sub

    Private Shared Function Run(program As String, args As String) As Integer
        Dim p As Process = Process.Start(New ProcessStartInfo(program, args) With {.UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function

    ' PC clock: Trans-pc file lines status(1 in, 0 out),UserID,date.
    <Fact>
    Public Sub PCImportFromCloudFolder()
        tpCloudPath.PCPath = Root & "PC"
        Directory.CreateDirectory(Root & "PC/pcOFFICE")
        File.WriteAllLines(Root & "PC/pcOFFICE/Trans-pcOFFICE.csv", {"1,7," & Today("08:04"), "0,7," & Today("16:52")})
        ClockStns(0) = New ClockRec With {.Name = "Office", .Location = "", .Number = "OFFICE", .Type = "PC"}

        Dim shown = Answering(Sub() Click("cmnuGetPCTransactions_Click"))

        Assert.Equal("2 transactions were imported successfully!", shown(0))
        Assert.Equal({"1," & Today("08:04:00") & "," & Today("08:00:00") & ",0,0,-1000000,3,Office",
                      "0," & Today("16:52:00") & "," & Today("16:45:00") & ",0,0,525,3,Office"}, Punches())
    End Sub

    ' Bririnia, from the cloud folder: data file lines status,UserID,date,time; the setup file
    ' beside it is archived too.
    <Fact>
    Public Sub BririniaImportFromCloudFolder()
        tpCloudPath.BririniaPath = Root & "Bririnia"
        Dim dir As String = Root & "Bririnia/V001234/"
        Directory.CreateDirectory(dir)
        File.WriteAllText(dir & "V001234A.TPD", "1,7," & Date.Today.ToString("yyyy-MM-dd") & ",07:55" & vbCrLf)
        File.WriteAllText(dir & "V001234A.TPS", "1,0007,0000000000000000,""Pat                 """ & vbCrLf)
        taBririnia.InsertBririnia("Door", "4520-001234", "Co", "", "1.0", "", "127.0.0.1", "255.0.0.0", "00:00:00:00:00:00", "", False, "", False, False, 0, False, "", False)
        ClockStns(0) = New ClockRec With {.Name = "Door", .Location = "", .Number = "4520-001234", .Type = "Bririnia"}

        Dim shown = Answering(Sub() Click("cmnuGetTransFromBririnia_Click"))

        Assert.Equal("1 transactions were imported successfully!", shown(0))
        Assert.Equal({"1," & Today("07:55:00") & "," & Today("08:00:00") & ",0,0,-1000000,1,Door"}, Punches())
        Assert.Empty(Directory.GetFiles(dir))
    End Sub

    ' Bririnia, from a USB stick on a local install: the file is read as a Bririnia data file.
    <Fact>
    Public Sub BririniaUsbFileIsImported()
        File.WriteAllText(Root & "V001234.TPD", "1,7," & Date.Today.ToString("yyyy-MM-dd") & ",07:55" & vbCrLf)
        taBririnia.InsertBririnia("Door", "4520-001234", "Co", "", "1.0", "", "127.0.0.1", "255.0.0.0", "00:00:00:00:00:00", "", False, "", False, False, 0, False, "", False)
        ClockStns(0) = New ClockRec With {.Name = "Door", .Location = "", .Number = "4520-001234", .Type = "Bririnia", .Visible = True}
        Dim msg As String = "", transfer As Boolean, import As Boolean

        Answering(Sub() Main.ProcessBririniaUSBFile(Root & "V001234.TPD", msg, transfer, import))

        Assert.True(import)
        Assert.Equal({"1," & Today("07:55:00") & "," & Today("08:00:00") & ",0,0,-1000000,1,Door"}, Punches())
    End Sub

    ' Rounding of the company's minutes: exact to the nearest (a half rounds down), in forward and
    ' out back, all forward, all back, none.
    <Fact>
    Public Sub RoundingTypes()
        Dim t As Date = CDate(Today("08:07:30"))
        Dim u As Date = CDate(Today("23:53"))
        Assert.Equal(CDate(Today("08:00")), TPUtilityMod.TPRound(t, TPUtilityMod.TPStatus.ClockIn, 1, 15))
        Assert.Equal(CDate(Today("08:15")), TPUtilityMod.TPRound(t.AddMinutes(1), TPUtilityMod.TPStatus.ClockIn, 1, 15))
        Assert.Equal(CDate(Today("08:15")), TPUtilityMod.TPRound(t, TPUtilityMod.TPStatus.ClockIn, 4, 15))
        Assert.Equal(CDate(Today("08:00")), TPUtilityMod.TPRound(t, TPUtilityMod.TPStatus.ClockOut, 4, 15))
        Assert.Equal(Date.Today.AddDays(1), TPUtilityMod.TPRound(u, TPUtilityMod.TPStatus.ClockOut, 5, 15))
        Assert.Equal(CDate(Today("23:45")), TPUtilityMod.TPRound(u, TPUtilityMod.TPStatus.ClockIn, 6, 15))
        Assert.Equal(CDate(Today("08:07")), TPUtilityMod.TPRound(t, TPUtilityMod.TPStatus.ClockIn, 0, 15))
    End Sub

    ' Snap-to moves a clock-in up to the shift's snap minutes early onto the start; on-time status
    ' is late (with its minutes) past the late allowance, on time within it, unscheduled far off.
    <Fact>
    Public Sub SnapToAndOnTimeStatus()
        Dim shifts As Object = New alvovexDataTableAdapters.tblShiftTableAdapter().GetDataByIdx(1)
        Dim shift As DataRow = shifts.Rows(0)
        Dim snapped As Boolean
        Assert.Equal(CDate(Today("08:00")), TPUtilityMod.TPResolveSnapTo2(TPUtilityMod.TPStatus.ClockIn, CDate(Today("07:51")), snapped, shift))
        Assert.True(snapped)
        Assert.Equal(CDate(Today("07:49")), TPUtilityMod.TPResolveSnapTo2(TPUtilityMod.TPStatus.ClockIn, CDate(Today("07:49")), snapped, shift))
        Assert.False(snapped)
        Assert.Equal(CDate(Today("16:55")), TPUtilityMod.TPResolveSnapTo2(TPUtilityMod.TPStatus.ClockOut, CDate(Today("16:55")), snapped, shift))

        Dim late = TPUtilityMod.TPResolveOnTime2(TPUtilityMod.TPStatus.ClockIn, CDate(Today("08:06")), shift)
        Assert.Equal({2, 6}, {late.OnTime_Value, CInt(late.OnTime_Amount)})
        Assert.Equal(0, TPUtilityMod.TPResolveOnTime2(TPUtilityMod.TPStatus.ClockIn, CDate(Today("08:04")), shift).OnTime_Value)
        Assert.Equal(5, TPUtilityMod.TPResolveOnTime2(TPUtilityMod.TPStatus.ClockIn, CDate(Today("02:00")), shift).OnTime_Value)
    End Sub

    ' The file-name checks that pick which files an import reads.
    <Fact>
    Public Sub FileTypeChecks()
        Assert.True(IsExtremeDataFile("/media/usb1/X1234500.DAT"))
        Assert.True(IsExtremeDataFile("X1234500.XBD"))
        Assert.False(IsExtremeDataFile("X12345AB.DAT"))
        Assert.False(IsExtremeDataFile("X1234500.dat"))
        Assert.True(IsTapDataFile("Trans-tap123456.csv"))
        Assert.False(IsTapDataFile("Trans-tap12345x.csv"))
        Assert.True(IsBririniaDataFile("/x/V001234A.TPD"))
        Assert.True(IsBririniaDataFile("V001234U.CSV"))
        Assert.False(IsBririniaDataFile("X001234A.TPD"))
        Dim n As String = ""
        Assert.True(IsBririniaSetupFile("/x/V001234A.TPS", n))
        Assert.Equal("001234", n)
        Assert.False(IsBririniaSetupFile("V0012x4A.TPS", n))
        Assert.Equal("0", n)
    End Sub

    ' A data file found by hand (here a Bririnia file, a line of it twice): the import reads it
    ' for its clock, counts the repeated line as a duplicate, recalculates the totals, shows the
    ' results and archives the file.
    <Fact>
    Public Sub FindImportDataFileByHand()
        Dim f As String = Root & "V001234A.TPD"
        Dim d As String = Date.Today.ToString("yyyy-MM-dd")
        File.WriteAllText(f, "1,7," & d & ",07:55" & vbCrLf & "0,7," & d & ",12:02" & vbCrLf & "0,7," & d & ",12:02" & vbCrLf)
        taBririnia.InsertBririnia("Door", "4520-001234", "Co", "", "1.0", "", "127.0.0.1", "255.0.0.0", "00:00:00:00:00:00", "", False, "", False, False, 0, False, "", False)
        ClockStns(0) = New ClockRec With {.Name = "Door", .Location = "", .Number = "4520-001234", .Type = "Bririnia", .Visible = True}
        ClockStns(1) = New ClockRec
        Fill = Function(form)
                   If form.Name <> "DiaFindImportData" Then Return False
                   form.Controls.Find("txtDataLocation", True)(0).Text = f
                   Dim import As Button = CType(form.Controls.Find("btnImport", True)(0), Button)
                   import.Enabled = True
                   import.PerformClick()
                   Return True
               End Function
        Const keyPath As String = "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin"
        Dim oldPath As Object = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keyPath).GetValue("ImportFilePath")
        Dim shown As List(Of String)
        Try
            shown = Answering(Sub() Click("mnuFindImportData_Click"))
        Finally
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keyPath)
            If oldPath Is Nothing Then key.DeleteValue("ImportFilePath", False) Else key.SetValue("ImportFilePath", oldPath)
        End Try

        Assert.Equal("1 Duplicate transactions were removed" & vbCrLf & "0 Orphan transactions were ignored" & vbCrLf & vbCrLf & "2 transactions were imported successfully!", shown(0))
        Assert.Equal({"1," & Today("07:55:00") & "," & Today("08:00:00") & ",0,0,-1000000,1,Door",
                      "0," & Today("12:02:00") & "," & Today("12:00:00") & ",0,0,240,1,Door"}, Punches())
        Assert.False(File.Exists(f))
    End Sub

    ' New clock wizard, Bririnia by USB stick: the clock kind is picked, the stick (a tmpfs under
    ' /media with the marker) gets the new clock's setup, goes to the clock and comes back with
    ' the clock's answer; the clock is stored and shows in the main window.
    <Fact>
    Public Sub NewClockWizardAddsBririniaByUsbStick()
        Dim mnt As String = "/media/ImportTests" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Directory.CreateDirectory(mnt)
        Dim insert As Func(Of String, Integer) = Function(answer)
                                                     Dim rc As Integer = Run("mount", "-t tmpfs /dev/ImportTestsUSB " & mnt)
                                                     File.WriteAllText(mnt & "/V4520", "")
                                                     If answer <> "" Then File.WriteAllText(mnt & "/V001234A.TPI", answer)
                                                     Return rc
                                                 End Function
        Assert.Equal(0, insert(""))
        tpService_F = False
        tpSysInfo.NetCommandPath = Root
        Dim atClock As Boolean = False, ticks As Integer = 0
        Fill = Function(form)
                   Dim find = Function(name As String) form.Controls.Find(name, True)(0)
                   ticks += 1
                   If ticks > 150 Then form.Close() : Return True ' 30 s: give up rather than hang
                   Select Case form.Name
                       Case "WizWhichClocks"
                           CType(find("rbBririnia"), RadioButton).Checked = True
                           CType(find("BtnNext"), Button).PerformClick()
                       Case "WizBririnia1Intro"
                           CType(find("OK_Button"), Button).PerformClick()
                       Case "WizBririnia4NewStationSteps"
                           If Not atClock AndAlso File.Exists(mnt & "/V000000.TPI") Then
                               atClock = True
                               Run("umount", mnt)
                           ElseIf atClock AndAlso find("lblChk2").Visible AndAlso Not File.Exists(mnt & "/V4520") Then
                               insert("51:4520001234" & vbCr & "52:202601010800" & vbCr & "53:228" & vbCr & "54:Door" & vbCr & "55:Co" & vbCr & "57:123456" & vbCr)
                           ElseIf find("btnNext").Enabled Then
                               CType(find("btnNext"), Button).PerformClick()
                           End If
                       Case Else
                           CType(find("btnNext"), Button).PerformClick()
                   End Select
                   Return True
               End Function
        Try
            Assert.Equal(mnt & "/", TPUtilityMod.tpGetUSBDrive()) ' no other marked stick is mounted
            Answering(Sub() Click("mnuClockWizard_Click"))
        Finally
            Run("umount", mnt)
            Directory.Delete(mnt)
        End Try

        Assert.Equal("Door|4520-001234|Co|2.28|123456", Sql(Root & "tpNetwork.mdb", "SELECT LogicalName, SerialNumber, CompanyName, FirmwareVersion, Password FROM tbl4520;").Replace(",", "|"))
        Assert.Contains("Door", Enumerable.Range(0, 40).Select(Function(i) Main.Controls.Find("lblStn" & i, True)(0).Text)) ' earlier tests' phones hold slots too
    End Sub

    ' The new-clock wizard closed by its close box picks no clock kind, so no other wizard opens.
    <Fact>
    Public Sub NewClockWizardClosedOpensNoOtherWizard()
        Dim closed As New List(Of String)
        Fill = Function(form)
                   closed.Add(form.Name)
                   form.Close()
                   Return True
               End Function
        Answering(Sub() Click("mnuClockWizard_Click"))
        Assert.Equal({"WizWhichClocks"}, closed)
    End Sub

    ' New clock wizard, Bririnia over the network: the search finds the clock, SET ALL stores it and
    ' the next page sets its date and time, each through a command file that the test answers as
    ' the service does. The date and time page hears its answer (no time-out).
    <Fact>
    Public Sub NewClockWizardAddsBririniaOverTheNetwork()
        tpService_F = False
        tpSysInfo.NetCommandPath = Directory.CreateDirectory(Root & "Command").FullName
        tpSysInfo.NetResponsePath = Directory.CreateDirectory(Root & "Response").FullName
        Dim sent As New List(Of String), done As Boolean = False
        Dim service As Threading.Tasks.Task = Threading.Tasks.Task.Run(
            Sub()
                Do Until done
                    For Each f As String In Directory.GetFiles(tpSysInfo.NetCommandPath, "Command*.txt")
                        Dim cmd As String = File.ReadAllText(f).Split(ControlChars.Tab)(0)
                        File.Delete(f)
                        SyncLock sent
                            sent.Add(cmd)
                        End SyncLock
                        Dim answer As String = If(cmd = "WHO IS OUT THERE", "SUCCESS: +127.0.0.1+00-04-A3-00-12-34+4520+001234+2012-01-01+1.0", "SUCCESS")
                        If cmd <> "REFRESH" Then File.WriteAllText(Path.Combine(tpSysInfo.NetResponsePath, Path.GetFileName(f).Substring(7, 6) & "Response.txt"), cmd & vbTab & answer & vbCrLf)
                    Next
                    Threading.Thread.Sleep(50)
                Loop
            End Sub)
        Dim searched As Boolean = False, stored As Boolean = False, ticks As Integer = 0
        Fill = Function(form)
                   Dim find = Function(name As String) form.Controls.Find(name, True)(0)
                   ticks += 1
                   If ticks > 300 Then form.Close() : Return True ' 60 s: give up rather than hang
                   Select Case form.Name
                       Case "WizWhichClocks"
                           CType(find("rbBririnia"), RadioButton).Checked = True
                           CType(find("BtnNext"), Button).PerformClick()
                       Case "WizBririnia1Intro"
                           CType(find("rbNetwork"), RadioButton).Checked = True
                           CType(find("OK_Button"), Button).PerformClick()
                       Case "WizBririnia3Ethernet"
                           ' The buttons wait for the answer while this timer goes on ticking.
                           If Not searched Then
                               searched = True
                               CType(find("btnSearch"), Button).PerformClick()
                           ElseIf find("btnNext").Enabled AndAlso Not stored Then
                               stored = True
                               CType(find("btnNext"), Button).PerformClick()
                           End If
                       Case Else
                           CType(find("btnNext"), Button).PerformClick()
                   End Select
                   Return True
               End Function
        Dim shown As List(Of String)
        Try
            shown = Answering(Sub() Click("mnuClockWizard_Click"))
        Finally
            done = True
            service.Wait()
        End Try

        Assert.Empty(shown)
        Assert.Equal({"WHO IS OUT THERE", "SET ALL", "REFRESH", "SET DATE/TIME", "REFRESH"}, sent.ToArray())
        Assert.Equal("4520-001234|127.0.0.1|1", Sql(Root & "tpNetwork.mdb", "SELECT SerialNumber, IPAddress, Ethernet_Enabled FROM tbl4520;").Replace(",", "|"))
    End Sub

    ' Invokes one of the main window's menu handlers, as a click on its item does.
    Private Sub Click(handler As String)
        GetType(FrmMain).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {Main, EventArgs.Empty})
    End Sub
End Class
