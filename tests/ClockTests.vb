Imports System.IO
Imports Xunit

' The service program runs as its own process (started under the service-manager stand-in, with
' the registry values tpServiceControl writes and databases made from the schema scripts); the 4520 clock
' stand-in runs in this process as its peer on 127.0.0.1.
Public Class ClockService
    Implements IDisposable

    ''' <summary>
    ''' Every path the fixture creates sits under this folder, which has a fresh GUID in its name.
    ''' This covers the copied program, the databases, the registry values and the service state,
    ''' and Dispose removes it with one recursive delete.
    ''' </summary>
    Public Root As String = Path.Combine(Path.GetTempPath(), "ClockTests" & Guid.NewGuid().ToString("N"))
    Public Clock As Clock4520.Clock
    ''' <summary>
    ''' Taken once, as yyyy-MM-dd, when the fixture is built. The message tests build their punch
    ''' strings and their LIKE filters from this date.
    ''' </summary>
    Public Today As String = Date.Today.ToString("yyyy-MM-dd")
    Private Service As Process

    Private Const NetworkSql As String = "CREATE TABLE tbl4520 (PKey INTEGER PRIMARY KEY, LogicalName TEXT, SerialNumber TEXT, CompanyName TEXT, MfgDateTime TEXT, FirmwareVersion TEXT, LastImportDateTime TEXT, IPAddress TEXT, SubnetMask TEXT, MACaddress TEXT, Password TEXT, Ethernet_Enabled BOOLEAN, Gateway TEXT, DHCP_Enabled BOOLEAN, Sync_Enabled BOOLEAN, Sync_Interval INTEGER, Location TEXT, Cloud BOOLEAN, EnableLocation BOOLEAN);" &
        "INSERT INTO tbl4520 VALUES (1, 'Front Door', '4520-001234', 'Acme', '2012-01-01', '1.0', '', '127.0.0.1', '255.0.0.0', '00-04-A3-00-12-34', '', 1, '', 1, 1, 1, '', 0, 0);"

    ' Shift 08:00-17:00 every day, lunch 12:00-13:00; in-punches snap to the start from 10 minutes
    ' before; punches 5 minutes off are early or late. Rounding: nearest 15 minutes.
    Private Const DataSql As String = "INSERT INTO tblCompany VALUES (1, 'Acme', 'Weekly', 0, 0, 6, '2000-01-01 00:00:00', 1, 15);" &
        "INSERT INTO tblPayType (idxPayType, NamePayType, Hourly, ptrOvertime) VALUES (1, 'Hourly', 1, 0);" &
        "INSERT INTO tblLocation VALUES (1, 'Main', 0, 0); INSERT INTO tblDepartment VALUES (1, 'Office'); INSERT INTO tblHolidays (idxHoliday, NameHoliday) VALUES (1, 'None');" &
        "INSERT INTO tblPerson (idxPerson, NameLast) VALUES (1, 'Smith'); INSERT INTO tblPerson (idxPerson, NameLast) VALUES (2, 'Jones');" &
        "INSERT INTO tblShift (idxShift, NameShift, DayBoundary, SnapInBeforeEnable, SnapInBeforeTime, InEarlyEnable, InEarlyTime, InLateEnable, InLateTime, OutEarlyEnable, OutEarlyTime, OutLateEnable, OutLateTime, LunchInEarlyTime, LunchInLateTime, LunchOutEarlyTime, LunchOutLateTime) VALUES (1, 'Day', '1899-12-30 00:00:00', 1, 10, 1, 5, 1, 5, 1, 5, 1, 5, 5, 5, 5, 5);" &
        "UPDATE tblShift SET EnableMon = 1, EnableTue = 1, EnableWed = 1, EnableThu = 1, EnableFri = 1, EnableSat = 1, EnableSun = 1, BeginMon = '1899-12-30 08:00:00', EndMon = '1899-12-30 17:00:00', LunchBeginMon = '1899-12-30 12:00:00', LunchEndMon = '1899-12-30 13:00:00';" &
        "UPDATE tblShift SET BeginTue = BeginMon, BeginWed = BeginMon, BeginThu = BeginMon, BeginFri = BeginMon, BeginSat = BeginMon, BeginSun = BeginMon, EndTue = EndMon, EndWed = EndMon, EndThu = EndMon, EndFri = EndMon, EndSat = EndMon, EndSun = EndMon," &
        " LunchBeginTue = LunchBeginMon, LunchBeginWed = LunchBeginMon, LunchBeginThu = LunchBeginMon, LunchBeginFri = LunchBeginMon, LunchBeginSat = LunchBeginMon, LunchBeginSun = LunchBeginMon, LunchEndTue = LunchEndMon, LunchEndWed = LunchEndMon, LunchEndThu = LunchEndMon, LunchEndFri = LunchEndMon, LunchEndSat = LunchEndMon, LunchEndSun = LunchEndMon;" &
        "INSERT INTO tblProfile (idxProfile, ptrPerson, UserID, NameDisplay, Active, IDEnable, SnapToEnable, ptrCompany, ptrShift, ptrDepartment, ptrPayType, ptrHoliday, ptrLocation) VALUES (100, 1, 7, 'Ann Smith', 1, 1, 1, 1, 1, 1, 1, 1, 1);" &
        "INSERT INTO tblProfile (idxProfile, ptrPerson, UserID, NameDisplay, Active, IDEnable, SnapToEnable, ptrCompany, ptrShift, ptrDepartment, ptrPayType, ptrHoliday, ptrLocation) VALUES (101, 2, 9, 'Bob Jones', 1, 1, 0, 1, 1, 1, 1, 1, 1);"

    ''' <summary>
    ''' The databases and the registry values file are in place before the service process starts.
    ''' The constructor then waits for the service to report Running before it sends the first
    ''' command.
    ''' </summary>
    Public Sub New()
        Dim bin As String = Path.Combine(Root, "bin")
        ' Goes four folders up from the test's output into the service project's Debug net48
        ' output, so that project must be built before these tests run.
        Dim built As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "tpService", "src", "bin", "Debug", "net48"))
        For Each f As String In Directory.GetFiles(built, "*", SearchOption.AllDirectories)
            ' Dropping the build folder and its separator keeps each file's relative path, so
            ' subfolders such as Database are recreated under bin.
            Dim t As String = Path.Combine(bin, f.Substring(built.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(t))
            File.Copy(f, t)
        Next
        ' These folders are the DataPath, ServicePath and CloudPath written to the registry values
        ' below. svc holds the command and response folders that Command uses.
        For Each d As String In {"data", "svc", "cloud"}
            Directory.CreateDirectory(Path.Combine(Root, d))
        Next
        ' The .mdb copies are opened with sqlite3 by Sql, so the tables come from the build and
        ' only the rows are added here.
        File.Copy(Path.Combine(bin, "Database", "tpNetwork.mdb"), Path.Combine(Root, "data", "tpNetwork.mdb"))
        File.Copy(Path.Combine(bin, "Database", "tpData.mdb"), Path.Combine(Root, "data", "tpData.mdb"))
        Sql("tpNetwork.mdb", NetworkSql)
        Sql("tpData.mdb", DataSql)
        ' This folder mirrors the LocalMachine key under the MONO_REGISTRY_PATH set below. Mono
        ' reads the key's values from values.xml in it.
        Dim key As String = Path.Combine(Root, "reg", "LocalMachine", "software", "zalvarex corporation", "time and attendance iv")
        Directory.CreateDirectory(key)
        File.WriteAllText(Path.Combine(key, "values.xml"), "<values><value name=""DataPath"" type=""string"">" & Root & "/data/</value><value name=""ServicePath"" type=""string"">" & Root & "/svc/</value>" &
            "<value name=""Remote"" type=""string"">False</value><value name=""CloudPath"" type=""string"">" & Root & "/cloud/</value><value name=""ManagementCloudEnabled"" type=""string"">False</value></values>")

        Clock = New Clock4520.Clock("001234", "127.0.0.1") With {.Log = TextWriter.Null}
        ' The program path is quoted because its file name contains a space.
        Dim si As New ProcessStartInfo("mono", """" & Path.Combine(bin, "ZalvaRex Service.exe") & """") With {.UseShellExecute = False}
        ' MONO_IOMAP=all lets Mono resolve Windows-style paths (backslashes, any letter case) on
        ' this file system.
        si.EnvironmentVariables("MONO_IOMAP") = "all"
        si.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(Root, "reg")
        si.EnvironmentVariables("SERVICEPROCESS_STATE") = Path.Combine(Root, "state")
        si.EnvironmentVariables("SERVICEPROCESS_NAME") = "ZalvaRex Service"
        Service = Process.Start(si)
        Dim status As String = Path.Combine(Root, "state", "ZalvaRex Service", "status")
        ' WaitFor gives up after 20 s without throwing. If the service never reports Running, the
        ' constructor carries on and later commands time out.
        WaitFor(Function() File.Exists(status) AndAlso File.ReadAllText(status).StartsWith("Running"), 20)
        ' A clock learns where the service listens from the first command it gets.
        Command("001234", "GET NUMBER OF TRANS", "GET NUMBER OF TRANS" & vbTab)
    End Sub

    ''' <summary>
    ''' The clock is closed first. The service is then asked to stop through a "stop" file in its
    ''' commands folder, and killed if it is still running after 8 s. Any failure in stopping is
    ''' ignored, so the temporary folder is still deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Close()
        Try
            File.WriteAllText(Path.Combine(Root, "state", "ZalvaRex Service", "commands", "1.cmd"), "stop")
            If Not Service.WaitForExit(8000) Then Service.Kill()
        Catch
        End Try
        Directory.Delete(Root, True)
    End Sub

    ''' <summary>
    ''' Polls every 100 ms. The condition is checked before the deadline, so a condition that turns
    ''' true on the last poll still returns True. For example, 10 seconds allows about 100 polls.
    ''' </summary>
    Public Shared Function WaitFor(ByVal done As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > until Then Return False
            Threading.Thread.Sleep(100)
        Loop
        Return True
    End Function

    ' Runs SQL on a database in the data folder with sqlite3; returns its output.
    Public Function Sql(ByVal db As String, ByVal text As String) As String
        ' sqlite3 takes the script on standard input. Redirecting its streams needs
        ' UseShellExecute off.
        Dim si As New ProcessStartInfo("sqlite3", """" & Path.Combine(Root, "data", db) & """") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(si)
            ' ".timeout 5000" makes sqlite3 wait up to 5 s for a lock held by the running service
            ' instead of failing at once. The line feed ends that dot-command before the SQL
            ' starts.
            p.StandardInput.Write(".timeout 5000" & vbLf & text)
            p.StandardInput.Close()
            ' Output is read to the end before WaitForExit, so a full output pipe cannot stall the
            ' child. Trimming lets single values compare directly: rows are split by line feeds
            ' and columns by "|".
            Dim o As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return o.Trim()
        End Using
    End Function

    ' Writes Command<id>.txt in the service's command folder; returns <id>Response.txt once it
    ' holds the expected text (or what it holds after 15 s) and the service has deleted the
    ' command file, as the next command may have the same name.
    Public Function Command(ByVal id As String, ByVal expect As String, ByVal ParamArray lines() As String) As String
        ' id is a clock's six-digit serial, or 000000 for commands not aimed at one clock (WHO IS
        ' OUT THERE, REFRESH, CONNECTION CHECK).
        Dim resp As String = Path.Combine(Root, "svc", "Bririnia", "Service", "Response", id & "Response.txt")
        Dim cmd As String = Path.Combine(Root, "svc", "Bririnia", "Service", "Command", "Command" & id & ".txt")
        ' An old response with the same id is removed so that it cannot satisfy the wait below.
        If File.Exists(resp) Then File.Delete(resp)
        ' Each line is a command name, a tab and its arguments. Several lines can go in one file.
        File.WriteAllText(cmd, String.Join(vbCrLf, lines) & vbCrLf)
        ' expect is matched as a substring, so passing the command name accepts its SUCCESS and
        ' ERROR answers alike.
        WaitFor(Function() File.Exists(resp) AndAlso File.ReadAllText(resp).Contains(expect) AndAlso Not File.Exists(cmd), 15)
        ' Gives "" when no response ever appeared, so the callers' Contains asserts then fail.
        Return If(File.Exists(resp), File.ReadAllText(resp), "")
    End Function

    ''' <summary>
    ''' Counts the clock's received messages with a given prefix, such as "41:" acknowledgements or
    ''' the "40:" hours reply. It locks the clock object, as the tests do around its lists.
    ''' </summary>
    Public Function Received(ByVal prefix As String) As Integer
        SyncLock Clock
            Return Clock.Received.FindAll(Function(s) s.StartsWith(prefix)).Count
        End SyncLock
    End Function
End Class

''' <summary>
''' xUnit builds one ClockService per test class, so these tests share one service and clock. Clock
''' name, users, punches and stations carry over between tests.
''' </summary>
Public Class ClockCommandFileTests
    Implements IClassFixture(Of ClockService)

    Private ReadOnly S As ClockService
    Private ReadOnly C As Clock4520.Clock

    Public Sub New(ByVal fixture As ClockService)
        S = fixture
        C = fixture.Clock
    End Sub

    <Fact>
    Public Sub SetDateTimeSetsTheClock()
        Assert.Contains("SET DATE/TIME" & vbTab & "SUCCESS", S.Command("001234", "SET DATE/TIME", "SET DATE/TIME" & vbTab & "2030-01-02 03:04"))
        ' The window runs from a minute before the time set to two minutes after, because the
        ' clock keeps running once set.
        Assert.InRange(C.Now, #1/2/2030 3:03:00 AM#, #1/2/2030 3:06:00 AM#)
    End Sub

    <Fact>
    Public Sub SetNameSetsTheClock()
        Assert.Contains("SET NAME" & vbTab & "SUCCESS", S.Command("001234", "SET NAME", "SET NAME" & vbTab & "Warehouse"))
        Assert.Equal("Warehouse", C.Name)
    End Sub

    <Fact>
    Public Sub SetPasswordSetsTheClock()
        Assert.Contains("SET PASSWORD" & vbTab & "SUCCESS", S.Command("001234", "SET PASSWORD", "SET PASSWORD" & vbTab & "4321"))
        Assert.Equal("4321", C.Password)
    End Sub

    <Fact>
    Public Sub SetAllSetsNameCompanyAndPassword()
        Assert.Contains("SET ALL" & vbTab & "SUCCESS", S.Command("001234", "SET ALL", "SET ALL" & vbTab & "Lobby" & vbTab & "Acme Corp" & vbTab & "5555" & vbTab & "127.0.0.1"))
        ' The fourth field, the IP address, is sent but not checked.
        Assert.Equal({"Lobby", "Acme Corp", "5555"}, {C.Name, C.Company, C.Password})
    End Sub

    <Fact>
    Public Sub SetUsersSendsTheActiveProfiles()
        Assert.Contains("SET USERS" & vbTab & "SUCCESS", S.Command("001234", "SET USERS", "SET USERS" & vbTab))
        ' These are the two active profiles from DataSql: UserIDs 7 and 9 padded to four digits,
        ' with blank iButtons sent as sixteen zeros.
        Assert.Equal({"1,0007,0000000000000000,Ann Smith", "1,0009,0000000000000000,Bob Jones"},
                     C.Users.ConvertAll(Function(u) u.IDEnable & "," & u.UID & "," & u.IButton & "," & u.Name).ToArray())
    End Sub

    <Fact>
    Public Sub GetNumberOfUsersReportsTheClockCount()
        SyncLock C
            ' The clock's users are replaced under its lock. Three entries give "Number of Users:
            ' 3".
            C.Users.Clear()
            For i As Integer = 1 To 3
                C.Users.Add(New Clock4520.Clock.User With {.IDEnable = "1", .UID = i.ToString("0000"), .IButton = "0000000000000000", .Name = "U"})
            Next
        End SyncLock
        Assert.Contains("GET NUMBER OF USERS" & vbTab & "SUCCESS Number of Users: 3", S.Command("001234", "GET NUMBER OF USERS", "GET NUMBER OF USERS" & vbTab))
    End Sub

    <Fact>
    Public Sub GetUsersStoresTheClockIButtons()
        SyncLock C
            C.Users.Clear()
            C.Users.Add(New Clock4520.Clock.User With {.IDEnable = "1", .UID = "0007", .IButton = "AB0000012345670C", .Name = "Ann Smith"})
        End SyncLock
        ' Two commands go in one file. The wait is for the GET USERS answer, because the count's
        ' answer appears first.
        Dim r As String = S.Command("001234", "GET USERS" & vbTab & "SUCCESS", "GET NUMBER OF USERS" & vbTab, "GET USERS" & vbTab)
        Assert.Contains("GET USERS" & vbTab & "SUCCESS: END", r)
        ' The 16-character iButton is stored in three parts: AB (first two), 000001234567 (next
        ' twelve) and 0C (last two).
        Assert.Equal("AB|000001234567|0C", S.Sql("tpData.mdb", "SELECT iButtonCS, iButton, iButtonFamily FROM tblProfile WHERE UserID = 7;"))
    End Sub

    <Fact>
    Public Sub GetNumberOfTransReportsTheUncollectedPunches()
        SyncLock C
            ' Two pending punches are reported as 2. They are cleared in Finally so that later
            ' tests in this class find the list empty.
            C.Punches.AddRange({"71:a", "71:b"})
        End SyncLock
        Try
            Assert.Contains("GET NUMBER OF TRANS" & vbTab & "SUCCESS Number of Users: 2", S.Command("001234", "GET NUMBER OF TRANS", "GET NUMBER OF TRANS" & vbTab))
        Finally
            SyncLock C
                C.Punches.Clear()
            End SyncLock
        End Try
    End Sub

    <Fact>
    Public Sub WhoIsOutThereFindsTheClockBySerial()
        ' The search asks for the stored serial. The reply joins IP, MAC, model, serial,
        ' manufacturing date and firmware with "+".
        Assert.Contains("WHO IS OUT THERE" & vbTab & "SUCCESS: +127.0.0.1+00-04-A3-00-12-34+4520+001234+2012-01-01+1.0",
                        S.Command("000000", "WHO IS OUT THERE", "WHO IS OUT THERE" & vbTab & "4520-001234"))
    End Sub

    <Fact>
    Public Sub OpenSearchFindsAClockNotYetKnown()
        ' The fixture's clock is replaced by one with an unknown serial, and the original is
        ' rebuilt in Finally so the rest of the class still finds 001234.
        S.Clock.Close()
        S.Clock = New Clock4520.Clock("004321", "127.0.0.1") With {.Log = TextWriter.Null}
        Try
            Assert.Contains("SUCCESS: +127.0.0.1+00-04-A3-00-43-21+4520+004321+", S.Command("000000", "WHO IS OUT THERE", "WHO IS OUT THERE" & vbTab & "0.0.0.0"))
        Finally
            S.Clock.Close()
            S.Clock = New Clock4520.Clock("001234", "127.0.0.1") With {.Log = TextWriter.Null}
        End Try
    End Sub

    <Fact>
    Public Sub ConnectionCheckMarksTheAnsweringClockConnected()
        ' The service marks a clock that answered the check by creating this file, named after its
        ' serial.
        Dim mark As String = Path.Combine(S.Root, "svc", "Bririnia", "Connection", "V001234")
        ' The check ends with the search's time-out line, as the code writes it.
        Assert.Contains("ERROR: Time Out", S.Command("000000", "WHO IS OUT THERE", "CONNECTION CHECK" & vbTab & "0.0.0.0"))
        Assert.True(File.Exists(mark))
    End Sub

    <Fact>
    Public Sub RefreshLoadsNewStations()
        ' Copies row 1 as station 2 with serial 4520-005555. Until REFRESH reloads the stations, a
        ' command for 005555 is answered with ERROR.
        S.Sql("tpNetwork.mdb", "INSERT INTO tbl4520 SELECT 2, 'Back Door', '4520-005555', CompanyName, MfgDateTime, FirmwareVersion, LastImportDateTime, IPAddress, SubnetMask, MACaddress, Password, Ethernet_Enabled, Gateway, DHCP_Enabled, Sync_Enabled, Sync_Interval, Location, Cloud, EnableLocation FROM tbl4520 WHERE PKey = 1;")
        Assert.Contains("ERROR", S.Command("005555", "SET NAME", "SET NAME" & vbTab & "Back"))
        Assert.Contains("REFRESH" & vbTab & "SUCCESS", S.Command("000000", "REFRESH", "REFRESH" & vbTab))
        Assert.Contains("SET NAME" & vbTab & "SUCCESS", S.Command("005555", "SET NAME", "SET NAME" & vbTab & "Back"))
    End Sub

End Class

''' <summary>
''' Here the clock sends packets to the service. The "41:" messages it receives back act as
''' acknowledgements.
''' </summary>
Public Class ClockMessageTests
    Implements IClassFixture(Of ClockService)

    Private ReadOnly S As ClockService
    Private ReadOnly C As Clock4520.Clock

    Public Sub New(ByVal fixture As ClockService)
        S = fixture
        C = fixture.Clock
    End Sub

    ''' <summary>
    ''' Waits up to 10 s for at least n "41:" messages in all. Each test therefore records the count
    ''' first and adds the number of punches it sends.
    ''' </summary>
    Private Function Acked(ByVal n As Integer) As Boolean
        Return ClockService.WaitFor(Function() S.Received("41:") >= n, 10)
    End Function

    <Fact>
    Public Sub PunchesAreRecordedSnappedRoundedAndTotalled()
        ' A punch stays in C.Punches until it is acknowledged, so an empty list after both
        ' acknowledgements shows that each was answered. TransTotal 540 is the minutes from 08:00
        ' to 17:00.
        Dim n As Integer = S.Received("41:")
        C.Punch("1", "7", S.Today & " 07:55")
        C.Punch("0", "7", S.Today & " 17:07")
        Assert.True(Acked(n + 2))
        Assert.Empty(C.Punches)
        ' In: snapped to the shift start, on time. Out: rounded to 17:00, 7 minutes late; 9 hours.
        Assert.Equal(S.Today & " 08:00:00|0|0|-1000000" & vbLf & S.Today & " 17:00:00|4|7|540",
                     S.Sql("tpData.mdb", "SELECT CalcAsTransDate, OnTimeStatus, OnTimeAmount, TransTotal FROM tblTransactions WHERE ptrProfile = 100 ORDER BY TransDate;"))
    End Sub

    <Fact>
    Public Sub ClockSettingsStoreTheLocation()
        ' Settings(0) carries the location. The wait polls the database until the service has
        ' stored it for this serial.
        C.Settings(0) = "Dock"
        C.SendSettings()
        Assert.True(ClockService.WaitFor(Function() S.Sql("tpNetwork.mdb", "SELECT Location FROM tbl4520 WHERE SerialNumber = '4520-001234';") = "Dock", 10))
    End Sub

    <Fact>
    Public Sub EnrolledIButtonIsStoredOnTheProfile()
        C.Enrol("9", "CD0000076543210A")
        Assert.True(ClockService.WaitFor(Function() S.Sql("tpData.mdb", "SELECT iButtonCS || iButton || iButtonFamily FROM tblProfile WHERE UserID = 9;") = "CD0000076543210A", 10))
    End Sub

    <Fact>
    Public Sub SettingsFieldsEndAtTheFirstNull()
        ' A raw "72:" settings packet with fields split by "+". Only "Yard" must be stored, since
        ' each field ends at its first NUL. The query yields 1 when Location matches.
        C.Send("72:4520-001234+Front Door+Yard" & New String(Chr(0), 5) & "++IN+OUT+0310+0200+Off+4520-001234" & Chr(0) & "+Hourly")
        Assert.True(ClockService.WaitFor(Function() S.Sql("tpNetwork.mdb", "SELECT Location = 'Yard' FROM tbl4520 WHERE SerialNumber = '4520-001234';") = "1", 10))
    End Sub

    <Fact>
    Public Sub DuplicatePunchIsAcknowledgedAndStoredOnce()
        ' The same user and minute are sent twice. Both punches are acknowledged, so the clock
        ' drops them, but only one row is stored.
        Dim n As Integer = S.Received("41:")
        C.Punch("1", "9", S.Today & " 09:00")
        Assert.True(Acked(n + 1))
        C.Punch("1", "9", S.Today & " 09:00")
        Assert.True(Acked(n + 2))
        Assert.Equal("1", S.Sql("tpData.mdb", "SELECT COUNT(*) FROM tblTransactions WHERE ptrProfile = 101 AND TransDate LIKE '" & S.Today & " 09:00%';"))
    End Sub

    <Fact>
    Public Sub PunchOfAnUnknownUserIsKeptAsOrphanAndAcknowledged()
        Dim n As Integer = S.Received("41:")
        ' UserID 55 has no profile. The orphan file's line equals the packet without its
        ' three-character "71:" prefix, and Punch returns the packet.
        Dim p As String = C.Punch("1", "55", S.Today & " 08:00")
        Assert.True(Acked(n + 1))
        Assert.Equal(p.Substring(3), File.ReadAllText(Path.Combine(S.Root, "data", "Bririnia", "Orphan", "VOrphans.csv")).Trim())
    End Sub

    <Fact>
    Public Sub PunchFromAClockNotEnabledIsNotAcknowledged()
        Dim n As Integer = S.Received("41:")
        ' Serial 4520-007777 is not in tbl4520, so for 3 s no acknowledgement comes and no 10:00
        ' row is stored.
        C.Send("71:4520-007777,1,0009," & S.Today & ",10:00,1,0000000000000000")
        Assert.False(ClockService.WaitFor(Function() S.Received("41:") > n, 3))
        Assert.Equal("0", S.Sql("tpData.mdb", "SELECT COUNT(*) FROM tblTransactions WHERE TransDate LIKE '" & S.Today & " 10:00%';"))
    End Sub

    ' A packet too short to read is passed over; a punch that cannot be saved stays on the clock,
    ' which sends it again.
    <Fact>
    Public Sub BadPacketIsPassedOverAndAnUnsavedPunchIsNotAcknowledged()
        Dim n As Integer = S.Received("41:")
        C.Send("7")
        ' Renaming the table makes the save fail. It is renamed back before any assert, so a
        ' failing assert still leaves the database whole for later tests.
        S.Sql("tpData.mdb", "ALTER TABLE tblTransactions RENAME TO tblTransactionsGone;")
        Dim p As String = C.Punch("1", "9", S.Today & " 11:00")
        Dim answered As Boolean = ClockService.WaitFor(Function() S.Received("41:") > n, 3)
        S.Sql("tpData.mdb", "ALTER TABLE tblTransactionsGone RENAME TO tblTransactions;")
        Assert.False(answered)
        Assert.Contains(p, C.Punches)
        C.Send(p)
        ' Only the resent punch is acknowledged, giving exactly one 11:00 row.
        Assert.True(Acked(n + 1))
        Assert.Equal("1", S.Sql("tpData.mdb", "SELECT COUNT(*) FROM tblTransactions WHERE ptrProfile = 101 AND TransDate LIKE '" & S.Today & " 11:00%';"))
    End Sub

    <Fact>
    Public Sub BlankIButtonLeavesTheStoredOne()
        ' Sets a known stored iButton. The all-zero enrolment and the five-character one sent next
        ' must both leave it unchanged.
        S.Sql("tpData.mdb", "UPDATE tblProfile SET iButtonCS = '11', iButton = '222222222222', iButtonFamily = '33' WHERE UserID = 7;")
        C.Enrol("7", "0000000000000000")
        C.Enrol("7", "12345")
        ' Messages are taken in order: once this one is stored, the two above have been read.
        C.Enrol("9", "EE00000000000011")
        ' EE00000000000011 splits to EE, 000000000000 and 11, so this middle part appears once
        ' UserID 9's enrolment is stored.
        Assert.True(ClockService.WaitFor(Function() S.Sql("tpData.mdb", "SELECT iButton FROM tblProfile WHERE UserID = 9;") = "000000000000", 10))
        Assert.Equal("1122222222222233", S.Sql("tpData.mdb", "SELECT iButtonCS || iButton || iButtonFamily FROM tblProfile WHERE UserID = 7;"))
    End Sub
End Class

Public Class ClockHoursQueryTests
    Implements IClassFixture(Of ClockService)

    Private ReadOnly S As ClockService

    Public Sub New(ByVal fixture As ClockService)
        S = fixture
    End Sub

    <Fact>
    Public Sub HoursQueryShowsTheWeeksHoursOnTheClock()
        ' A quarter hour worked just before now, then an in and an out that both round to the next
        ' quarter hour (q): the clock is told the hours of the out, the later punch, not of an in.
        ' The pay week begins today at 23:59, later than now, so the week asked for began seven days before.
        S.Sql("tpData.mdb", "UPDATE tblCompany SET WeekDefinition = CAST(strftime('%w', 'now', 'localtime') AS INTEGER), TimePeriod = '2000-01-01 23:59:00';")
        ' q is the start of the current quarter hour minus 15 minutes. At 10:37, floor(637/15)*15
        ' = 630 minutes = 10:30, so q = 10:15. The punches at 09:45 and 10:00 make a quarter hour,
        ' and 10:16 and 10:20 both round to 10:15.
        Dim q As Date = Date.Today.AddMinutes(Math.Floor(Date.Now.TimeOfDay.TotalMinutes / 15) * 15 - 15)
        Dim n As Integer = S.Received("41:")
        ' Each pair gives the status (1 in, 0 out) and the minute offset from q.
        For Each p As String() In {({"1", "-30"}), ({"0", "-15"}), ({"1", "1"}), ({"0", "5"})}
            ' The invariant culture keeps ":" as the time separator whatever the machine's locale.
            S.Clock.Punch(p(0), "7", q.AddMinutes(CInt(p(1))).ToString("yyyy-MM-dd HH:mm", Globalization.CultureInfo.InvariantCulture))
        Next
        Assert.True(ClockService.WaitFor(Function() S.Received("41:") = n + 4, 10))
        S.Clock.Hours("7")
        ' Exactly one "40:" message is expected, as this class's fixture and clock are new.
        Assert.True(ClockService.WaitFor(Function() S.Received("40:") = 1, 10))
        Assert.Equal("40:Hours:   0.25", S.Clock.Received.Find(Function(r) r.StartsWith("40:")))
    End Sub
End Class
