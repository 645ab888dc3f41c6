Imports System.IO
Imports System.IO.Compression
Imports Xunit
Imports tpService

' tpService: the service started under the service-manager stand-in, a clock punch, cloud-folder
' collection and the pay calculation, each on databases made from ralbeRix's schema scripts in a temp
' folder.
Public Class ServiceTests
    Implements IDisposable

    Const Key As String = "Software\ZalvaRex Corporation\Time and Attendance IV\"
    ''' <summary>
    ''' Database templates and the service program come from the tpService build output, four
    ''' folders above the tests' base directory.
    ''' </summary>
    Shared ReadOnly Bin As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "tpService", "src", "bin", "Debug", "net48"))
    ''' <summary>
    ''' Taken once for the class, so every date in a test agrees even if the clock passes midnight
    ''' during it.
    ''' </summary>
    Shared ReadOnly Today As Date = Date.Today
    ''' <summary>
    ''' xunit builds a new instance for each test, so each test gets its own data folder, which
    ''' Dispose deletes with everything in it.
    ''' </summary>
    Private ReadOnly root As String = NewData()

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(root, True)
    End Sub

    ' A folder with tpData.mdb and tpNetwork.mdb (the build's templates, tpNetwork brought to the
    ' current version by ralbeRix as on its first start), the cloud folders, and one hourly employee:
    ' UserID 7, iButton 0000000A1B2C, shift 08:00-17:00 (snap-in 15 min after, late after 5 min),
    ' exact 15-minute rounding, a weekly pay period that starts today.
    Private Shared Function NewData() As String
        ' The trailing "/" lets every later path be built by plain concatenation.
        Dim root As String = Path.Combine(Path.GetTempPath(), "svc" & Guid.NewGuid.ToString("N")) & "/"
        For Each d As String In {"ZalvaRex_Bririnia", "ZalvaRex_Extreme", "ZalvaRex_PC", "ZalvaRex_Tap"}
            Directory.CreateDirectory(root & "cloud/" & d)
        Next
        File.Copy(Path.Combine(Bin, "Database", "tpData.mdb"), root & "tpData.mdb")
        File.Copy(Path.Combine(Bin, "Database", "tpNetwork.mdb"), root & "tpNetwork.mdb")
        ' TPDataPath is a structure, so GetValue returns a boxed copy; setting Root on that box
        ' through reflection and storing the box back is what changes the field, where changing an
        ' unboxed copy would not.
        Dim ralbeRix As Reflection.Assembly = Reflection.Assembly.Load("ralbeRix")
        Dim f As Reflection.FieldInfo = ralbeRix.GetType("ralbeRix.TPRegistryMod").GetField("TPDataPath")
        Dim dp As ValueType = CType(f.GetValue(Nothing), ValueType)
        dp.GetType().GetField("Root").SetValue(dp, root)
        f.SetValue(Nothing, dp)
        ' With Root pointing here, the network database upgrade works on this folder's
        ' tpNetwork.mdb.
        ralbeRix.GetType("ralbeRix.tpClockMod").GetMethod("UpdatetpNetworkDatabase").Invoke(Nothing, Nothing)

        Dim db As String = root & "tpData.mdb"
        ' The two parameters are today's day of the week as a number and today itself, which make
        ' the weekly period start today.
        Sql(db, "INSERT INTO tblCompany VALUES (1, 'Acme', 'Weekly', ?, 1, 15, ?, 1, 15)", CInt(Today.DayOfWeek), Today)
        ' The shift gets 15 fixed columns and five per weekday, 50 in all, each matched by one
        ' value in vals.
        Dim cols As String = "idxShift, NameShift, DayBoundary, SnapInAfterEnable, SnapInAfterTime, InLateEnable, InLateTime, OutLateEnable, OutLateTime, InEarlyTime, OutEarlyTime, LunchInEarlyTime, LunchInLateTime, LunchOutEarlyTime, LunchOutLateTime"
        Dim vals As New List(Of Object) From {1, "Day", Today, True, 15, True, 5, True, 5, 0, 0, 0, 0, 0, 0}
        For Each d As String In {"Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"}
            cols &= ", Enable" & d & ", Begin" & d & ", End" & d & ", LunchBegin" & d & ", LunchEnd" & d
            vals.AddRange({True, Today.AddHours(8), Today.AddHours(17), Today.AddHours(12), Today.AddHours(13)})
        Next
        ' ConvertAll turns each value into a "?", so the placeholders always match the column
        ' count.
        Sql(db, "INSERT INTO tblShift (" & cols & ") VALUES (" & String.Join(",", vals.ConvertAll(Function(v) "?")) & ")", vals.ToArray())
        Sql(db, "INSERT INTO tblPayType (idxPayType, NamePayType, Hourly, ptrOvertime) VALUES (1, 'Hourly', 1, 1)")
        Sql(db, "INSERT INTO tblOvertime (idxOvertime, NameOvertime) VALUES (1, 'Rules')")
        Sql(db, "INSERT INTO tblHolidays (idxHoliday, NameHoliday) VALUES (1, 'Holidays')")
        Sql(db, "INSERT INTO tblPerson (idxPerson, NameLong) VALUES (1, 'Pat Lee')")
        Sql(db, "INSERT INTO tblLocation (idxLocation, NameLocation) VALUES (1, 'Main')")
        Sql(db, "INSERT INTO tblDepartment (idxDepartment, NameDepartment) VALUES (1, 'Shop')")
        ' Every pointer of the profile is 1, the only row in each table above, with UserID 7 and
        ' the iButton the clock punches send.
        Sql(db, "INSERT INTO tblProfile (idxProfile, ptrPerson, UserID, NameDisplay, iButton, Active, SnapToEnable, ptrCompany, ptrShift, ptrDepartment, ptrPayType, ptrHoliday, ptrLocation) VALUES (1, 1, 7, 'Pat', '0000000A1B2C', 1, 1, 1, 1, 1, 1, 1, 1)")
        Return root
    End Function

    ' Points the service's databases and log at the folder, as OnStart does from the registry.
    Private Shared Sub Use(ByVal root As String)
        ' Both settings change in this process only, so modules called directly, with no service
        ' running, use this folder's files.
        tpService.My.MySettings.Default("tpDataConnectionString") = TPChangeDatabaseDataSource("", root & "tpData.mdb")
        tpService.My.MySettings.Default("tpNetworkConnectionString") = TPChangeDatabaseDataSource("", root & "tpNetwork.mdb")
        BririniaMod.LogPath = root & "log.txt"
    End Sub

    ' Runs SQL on an SQLite file through Mono.Data.Sqlite, '?' parameters in order.
    Private Shared Function Sql(ByVal db As String, ByVal text As String, ParamArray values() As Object) As DataTable
        Dim t As New DataTable
        ' The SQLite connection is created from its type name, so no compile-time reference is
        ' needed; unnamed parameters bind to each '?' by position.
        Using cn As IDbConnection = CType(Activator.CreateInstance(Type.GetType("Mono.Data.Sqlite.SqliteConnection, Mono.Data.Sqlite"), "Data Source=" & db), IDbConnection)
            cn.Open()
            Using cmd As IDbCommand = cn.CreateCommand()
                cmd.CommandText = text
                For Each v As Object In values
                    Dim p As IDbDataParameter = cmd.CreateParameter()
                    p.Value = v
                    cmd.Parameters.Add(p)
                Next
                ' Load fills the table with any rows returned; for a statement without results it
                ' stays empty.
                t.Load(cmd.ExecuteReader())
            End Using
        End Using
        Return t
    End Function

    Private Shared Sub Punch(ByVal root As String, ByVal status As Integer, ByVal d As Date)
        ' The Static counter lives for the whole run, so IDs keep rising across tests; each test
        ' has its own database, so they stay unique within it.
        Static n As Integer
        n += 1
        ' Both dates are the punch time and the status is passed through; the tests use 1 for an
        ' in punch and 0 for an out.
        Sql(root & "tpData.mdb", "INSERT INTO tblTransactions (idxTransaction, ptrProfile, ptrLocation, ptrShift, ptrCompany, ptrDepartment, TransDate, CalcAsTransDate, Status, TransType, TimeAmount, StationName) VALUES (?, 1, 1, 1, 1, 1, ?, ?, ?, 1, 0, 'Front')", n, d, d, status)
    End Sub

    Private Shared Function Totals(ByVal root As String) As DataRow
        ' Totals are recalculated for profile 1 before reading, and exactly one totals row must
        ' come back.
        tpMod.tpCalcProfile(1)
        Dim t As DataTable = Sql(root & "tpData.mdb", "SELECT * FROM tblTotals WHERE ptrProfile = 1")
        Assert.Equal(1, t.Rows.Count)
        Return t.Rows(0)
    End Function

    Private Shared Sub WaitFor(ByVal what As Func(Of Boolean))
        ' Polls every 100 ms and gives up with TimeoutException after 20 seconds.
        Dim until As Date = Date.Now.AddSeconds(20)
        Do Until what()
            If Date.Now > until Then Throw New TimeoutException()
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    ' A clock Properties file, gzipped as the clocks write it.
    Private Shared Sub Properties(ByVal folder As String, ByVal lines As String)
        Directory.CreateDirectory(folder)
        Using z As New GZipStream(File.Create(Path.Combine(folder, "Properties")), CompressionMode.Compress)
            ' Line feeds become carriage returns before ASCII encoding, so each property line ends
            ' with CR inside the gzip stream.
            Dim b() As Byte = Text.Encoding.ASCII.GetBytes(lines.Replace(vbLf, vbCr))
            z.Write(b, 0, b.Length)
        End Using
    End Sub

    ' Registers the service's program and starts it under the service-manager stand-in, with the
    ' values that tpServiceControl writes in a registry of its own (Mono's values.xml) and no display, as a service
    ' has none; runs the job, then stops the service with command 199 if the job has not.
    Private Shared Sub WithService(ByVal root As String, ByVal autoCollect As Boolean, ByVal job As Action(Of Object, Func(Of String)))
        ' The machine key lies under root/reg, which becomes MONO_REGISTRY_PATH below; ServicePath
        ' is root/svc, where the service's log and command folders then lie.
        Dim key As String = root & "reg/LocalMachine/software/zalvarex corporation/time and attendance iv"
        Dim values As String = ""
        For Each v As String() In {New String() {"DataPath", root}, New String() {"ServicePath", root & "svc"}, New String() {"CloudPath", root & "cloud"}, New String() {"Remote", "False"}, New String() {"ManagementCloudEnabled", "True"}, New String() {"Service Auto Collect", autoCollect.ToString()}}
            values &= "<value name=""" & v(0) & """ type=""string"">" & v(1) & "</value>"
        Next
        Directory.CreateDirectory(key)
        File.WriteAllText(key & "/values.xml", "<values>" & values & "</values>")
        Dim env As New Dictionary(Of String, String) From {{"SERVICEPROCESS_STATE", root & "state"}, {"MONO_REGISTRY_PATH", root & "reg"}, {"DISPLAY", Nothing}}
        ' Each variable is set and its old value stored back in the dictionary for the Finally
        ' block to restore; Nothing removes DISPLAY, and restoring Nothing removes a variable that
        ' was unset before.
        For Each k As String In env.Keys.ToArray()
            Dim old As String = Environment.GetEnvironmentVariable(k)
            Environment.SetEnvironmentVariable(k, env(k))
            env(k) = old
        Next
        ' The setup program registers the service program and is waited for before the service is
        ' started.
        Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZalvaRex Service Setup.exe") & """ """ & Path.Combine(Bin, "ZalvaRex Service.exe") & """").WaitForExit()
        ' sc is typed Object and driven late bound; the controller type is looked up in the
        ' assembly that holds tpService.
        Dim sc As Object = Activator.CreateInstance(GetType(tpService.tpService).Assembly.GetType("System.ServiceProcess.ServiceController"), "ZalvaRex Service")
        Dim status As Func(Of String) = Function()
                                             sc.Refresh()
                                             Return sc.Status.ToString()
                                         End Function
        ' The job runs only once the status reads Running; afterwards 199 is sent only if the
        ' service is still up, and the variables are restored after it has stopped.
        sc.Start()
        Try
            WaitFor(Function() status() = "Running")
            job(sc, status)
        Finally
            If status() <> "Stopped" Then sc.ExecuteCommand(199)
            WaitFor(Function() status() = "Stopped")
            For Each k As String In env.Keys
                Environment.SetEnvironmentVariable(k, env(k))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ServiceStartsRunsCommandFilesCloudCommandsAndStops()
        ' The log sits under ServicePath, root/svc.
        Dim log As String = root & "svc/tpServiceLog.txt"
        Dim tap As String = root & "cloud/ZalvaRex_Tap/tap5678/"
        Directory.CreateDirectory(tap)
        WithService(root, False, Sub(sc, status)
                                     Assert.Contains("OnStart", File.ReadAllText(log))
                                     ' A tab-separated WRITE ENTRY line makes the service log its
                                     ' text and delete the command file, so both are awaited.
                                     File.WriteAllText(root & "svc/Bririnia/Service/Command/Command5.txt", "WRITE ENTRY" & vbTab & "from the command file" & vbCrLf)
                                     WaitFor(Function() File.ReadAllText(log).Contains("From Command File: from the command file"))
                                     WaitFor(Function() Not File.Exists(root & "svc/Bririnia/Service/Command/Command5.txt"))

                                     ' 128 turns cloud collection on: a tap clock's file is imported and archived.
                                     File.WriteAllText(tap & "Trans-tap5678-1.csv", "IN,99999999999999," & Today.ToString("yyyy-MM-dd") & " 09:00" & vbCrLf)
                                     sc.ExecuteCommand(128)
                                     WaitFor(Function() Not File.Exists(tap & "Trans-tap5678-1.csv"))
                                     ' The archive lies under DataPath, which WithService sets to
                                     ' root.
                                     Assert.Single(Directory.GetFiles(root & "Tap/Archive"))

                                     ' 129 turns it off: a file arriving later stays where it is.
                                     sc.ExecuteCommand(129)
                                     ' The first pause lets the off command take effect before the
                                     ' second file arrives; the second gives a collection pass
                                     ' time to run.
                                     Threading.Thread.Sleep(1500)
                                     File.WriteAllText(tap & "Trans-tap5678-2.csv", "IN,99999999999999," & Today.ToString("yyyy-MM-dd") & " 10:00" & vbCrLf)
                                     Threading.Thread.Sleep(2000)
                                     Assert.True(File.Exists(tap & "Trans-tap5678-2.csv"))

                                     sc.ExecuteCommand(199)
                                     WaitFor(Function() status() = "Stopped")

                                     ' STOPCommand.txt ends the service and is used up, so the next start runs on.
                                     sc.Start()
                                     WaitFor(Function() status() = "Running")
                                     File.WriteAllText(root & "svc/Bririnia/Service/Command/STOPCommand.txt", "stop")
                                     ' The service stops on its own here, so the Finally block in
                                     ' WithService sends no 199.
                                     WaitFor(Function() status() = "Stopped")
                                     Assert.False(File.Exists(root & "svc/Bririnia/Service/Command/STOPCommand.txt"))
                                 End Sub)
    End Sub

    <Fact>
    Public Sub ClockPunchIsSnappedRoundedTimedAndTotalled()
        Use(root)
        ' The serial number in the punch strings maps to this row, whose logical name becomes the
        ' station name.
        Sql(root & "tpNetwork.mdb", "INSERT INTO tbl4520 (LogicalName, SerialNumber, Cloud, Ethernet_Enabled) VALUES ('Front Door', '4520-001234', 0, 1)")
        Sql(root & "tpData.mdb", "UPDATE tblPayType SET ptrOvertime = 0")      ' a pay type with no overtime rules
        Dim day As String = Today.ToString("yyyy-MM-dd")
        ' The pay week begins today at 23:59, later than now, so today's punches are in the week begun seven days before.
        Sql(root & "tpData.mdb", "UPDATE tblCompany SET TimePeriod = ?", Today.AddMinutes(1439))

        ' User 0007 is the profile's UserID 7; 08:12 lies within 15 minutes after the 08:00 start,
        ' so it snaps to 08:00 and, past the 5-minute grace, counts 12 minutes late; 17:07 rounds
        ' to 17:00, 7 minutes out late; 08:00 to 17:00 gives 540 minutes with no lunch taken off.
        Assert.True(RecordBririniaTransaction("71:4520-001234,1,0007," & day & ",08:12,1,0000000000000000"))
        Assert.True(RecordBririniaTransaction("71:4520-001234,0,0007," & day & ",17:07,2,0000000000000000"))

        Dim t As DataTable = Sql(root & "tpData.mdb", "SELECT * FROM tblTransactions ORDER BY TransDate")
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(Today.AddHours(8), CDate(t.Rows(0)("CalcAsTransDate")))      ' snapped to the shift start
        Assert.True(CBool(t.Rows(0)("Snapped")))
        Assert.Equal(2, CInt(t.Rows(0)("OnTimeStatus")))                           ' in late, 12 minutes
        Assert.Equal(12, CInt(t.Rows(0)("OnTimeAmount")))
        Assert.Equal(Today.AddHours(17), CDate(t.Rows(1)("CalcAsTransDate")))     ' rounded to 15 minutes
        Assert.Equal(4, CInt(t.Rows(1)("OnTimeStatus")))                           ' out late, 7 minutes
        Assert.Equal(540, CInt(t.Rows(1)("TransTotal")))
        Assert.Equal("Front Door", t.Rows(1)("StationName"))
        Dim tot As DataTable = Sql(root & "tpData.mdb", "SELECT * FROM tblTotals")
        Assert.Equal(540, CInt(tot.Rows(0)("RegularTotal")))
        ' With no overtime rules, all 540 minutes stay regular.
        Assert.Equal(0, CInt(tot.Rows(0)("Status")))
    End Sub

    <Fact>
    Public Sub CloudFilesOfEachClockKindAreImportedAtStart()
        ' Each clock kind gets a gzipped Properties file giving its name and one punch file; the
        ' station names come from those names.
        Dim cloud As String = root & "cloud/"
        Dim day As String = Today.ToString("yyyy-MM-dd")
        Properties(cloud & "ZalvaRex_Bririnia/V001234", "NAME: Back Door")
        File.WriteAllText(cloud & "ZalvaRex_Bririnia/V001234/V001234-0007-1N.CSV", "1,0007," & day & ",09:00,1,0000000000000000" & vbCrLf)
        Properties(cloud & "ZalvaRex_Extreme/X1234567", "NAME: Dock" & vbLf & "LOCATION: ")
        File.WriteAllText(cloud & "ZalvaRex_Extreme/X1234567/X1234567.DAT", vbCrLf & Today.ToString("MMddyy") & "1000000000000A1B2C" & vbCrLf)
        Properties(cloud & "ZalvaRex_PC/pcDESK", "CLOCK NAME: Desk" & vbLf & "LOCATION: ")
        File.WriteAllText(cloud & "ZalvaRex_PC/pcDESK/Trans-pcDESK-1.csv", "1,7," & day & " 11:00" & vbCrLf)
        Properties(cloud & "ZalvaRex_Tap/tap5678", "NAME: Lobby" & vbLf & "LOCATION: ")
        File.WriteAllText(cloud & "ZalvaRex_Tap/tap5678/Trans-tap5678-1.csv", "OUT,0000000A1B2CFF," & day & " 12:00" & vbCrLf)

        ' With auto collect on and an empty job, the imports happen during start-up, before
        ' WithService stops the service.
        WithService(root, True, Sub(sc, status)
                                End Sub)

        Dim t As DataTable = Sql(root & "tpData.mdb", "SELECT StationName, Status FROM tblTransactions ORDER BY CalcAsTransDate")
        Assert.Equal({"Back Door", "Dock", "Desk", "Lobby"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        ' The four punches in time order alternate in and out, and the two pairs add up to 120
        ' regular minutes.
        Assert.Equal({1, 0, 1, 0}, t.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(1))).ToArray())
        ' Every punch file is consumed while the Properties files stay, and the Extreme, PC and
        ' Tap files each leave one archive under root.
        Assert.Empty(Directory.GetFiles(cloud, "*.*", SearchOption.AllDirectories).Where(Function(f) Not f.EndsWith("Properties")))
        For Each kind As String In {"Extreme", "PC", "Tap"}
            Assert.Single(Directory.GetFiles(root & kind & "/Archive"))
        Next
        Assert.Equal(120, CInt(Sql(root & "tpData.mdb", "SELECT RegularTotal FROM tblTotals").Rows(0)(0)))
    End Sub

    ' A Bririnia cloud file whose punch fails to save stays for the next pass; a line that is no
    ' punch does not hold it back.
    <Fact>
    Public Sub BririniaCloudFileStaysUntilItsPunchIsSaved()
        Use(root)
        ' VPath points the Bririnia import straight at the cloud folder, with no service running.
        BririniaMod.VPath = root & "cloud/ZalvaRex_Bririnia"
        Properties(root & "cloud/ZalvaRex_Bririnia/V001234", "NAME: Back Door")
        Dim f As String = root & "cloud/ZalvaRex_Bririnia/V001234/V001234-0007-1N.CSV"
        ' The leading "/" line is no punch; only the punch line below it decides whether the file
        ' stays.
        File.WriteAllText(f, "/" & vbCrLf & "1,0007," & Today.ToString("yyyy-MM-dd") & ",09:00,1,0000000000000000" & vbCrLf)
        ' Renaming tblTransactions away makes the save fail on the first pass; the name is
        ' restored before the second.
        Sql(root & "tpData.mdb", "ALTER TABLE tblTransactions RENAME TO tblTransactionsGone")
        GetBririniaTransFromCloud()
        Sql(root & "tpData.mdb", "ALTER TABLE tblTransactionsGone RENAME TO tblTransactions")
        Assert.True(File.Exists(f))

        GetBririniaTransFromCloud()
        Assert.False(File.Exists(f))
        Assert.Equal("Back Door", Sql(root & "tpData.mdb", "SELECT StationName FROM tblTransactions").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub DailyThenWeeklyOvertime()
        Use(root)
        ' Daily limit 480 minutes, weekly 2400; six days of 08:00 to 18:00 give 600 each, 3600 in
        ' all. Each day's 120 past 480 is daily overtime, 720 in all; the 480 regular minutes of
        ' days one to five reach 2400, so the sixth day's 480 become weekly overtime, giving OT1
        ' 720 + 480 = 1200.
        Sql(root & "tpData.mdb", "UPDATE tblOvertime SET Rate1DayEnable = 1, Rate1DayHours = 480, Rate1WeekEnable = 1, Rate1WeekHours = 2400")
        For d As Integer = 0 To 5
            Punch(root, 1, Today.AddDays(d).AddHours(8))
            Punch(root, 0, Today.AddDays(d).AddHours(18))
        Next

        Dim tot As DataRow = Totals(root)
        Assert.Equal(2400, CInt(tot("RegularTotal")))
        Assert.Equal(6 * 120 + 480, CInt(tot("OT1")))
        Dim last As DataRow = Sql(root & "tpData.mdb", "SELECT * FROM tblTransactions ORDER BY CalcAsTransDate DESC").Rows(0)
        ' The last punch carries the running week total 3600 and its day's 600.
        Assert.Equal(3600, CInt(last("WeekTotal")))
        Assert.Equal(600, CInt(last("DailyTotal")))
    End Sub

    ' A day that crosses both weekly limits keeps its regular time up to the first one.
    <Fact>
    Public Sub WeeklyOvertimeOfADayPastBothLimits()
        Use(root)
        ' Weekly OT1 starts at 1000 minutes and OT2 at 1500; day one gives 600, and of day two's
        ' 960, 400 fill regular time to 1000, 500 fall between the limits and the last 60 go past
        ' 1500.
        Sql(root & "tpData.mdb", "UPDATE tblOvertime SET Rate1WeekEnable = 1, Rate1WeekHours = 1000, Rate2WeekEnable = 1, Rate2WeekHours = 1500")
        Punch(root, 1, Today.AddHours(8))
        Punch(root, 0, Today.AddHours(18))
        Punch(root, 1, Today.AddDays(1).AddHours(6))
        Punch(root, 0, Today.AddDays(1).AddHours(22))

        Dim tot As DataRow = Totals(root)
        Assert.Equal(1000, CInt(tot("RegularTotal")))
        Assert.Equal(500, CInt(tot("OT1")))
        Assert.Equal(60, CInt(tot("OT2")))
    End Sub

    <Fact>
    Public Sub HolidayAndSaturdayRates()
        Use(root)
        ' Seven days from today with Saturday taken out; the first remaining day becomes the
        ' holiday.
        Dim days As List(Of Date) = Enumerable.Range(0, 7).Select(Function(i) Today.AddDays(i)).ToList()
        Dim saturday As Date = days.First(Function(d) d.DayOfWeek = DayOfWeek.Saturday)
        days.Remove(saturday)
        ' Holiday overtime after 0 hours puts the whole 480-minute holiday into OT1; Saturday's
        ' 480 split into 240 regular and 240 OT2; the third day's 480 are regular, so regular is
        ' 240 + 480.
        Sql(root & "tpData.mdb", "UPDATE tblOvertime SET Rate1HolEnable = 1, Rate1HolHours = 0, Rate2SatEnable = 1, Rate2SatHours = 240")
        Sql(root & "tpData.mdb", "UPDATE tblHolidays SET Date1 = ?", days(0))
        For Each d As Date In {days(0), saturday, days(1)}
            Punch(root, 1, d.AddHours(8))
            Punch(root, 0, d.AddHours(16))
        Next

        Dim tot As DataRow = Totals(root)
        Assert.Equal(480, CInt(tot("OT1")))
        Assert.Equal(240, CInt(tot("OT2")))
        Assert.Equal(240 + 480, CInt(tot("RegularTotal")))
    End Sub

    <Fact>
    Public Sub NightDayPartTakesTheHoursInsideItsWindow()
        Use(root)
        Dim cols As New List(Of String) From {"idxDayPart", "NameDayPart"}
        Dim vals As New List(Of Object) From {1, "Night"}
        For Each d As String In {"Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"}
            cols.AddRange({"Enable1" & d, "Start1" & d, "End1" & d})
            ' The window 22:00 to 06:00 ends before it begins, so it runs over midnight.
            vals.AddRange({True, Today.AddHours(22), Today.AddHours(6)})
        Next
        ' Same placeholder scheme as the shift: two columns plus three per weekday, each with one
        ' value.
        Sql(root & "tpData.mdb", "INSERT INTO tblDayParts (" & String.Join(",", cols) & ") VALUES (" & String.Join(",", vals.ConvertAll(Function(v) "?")) & ")", vals.ToArray())
        Sql(root & "tpData.mdb", "UPDATE tblOvertime SET EnableDayPart1 = 1, ptrDayPart1 = 1")
        ' 20:00 to 04:00 the next day is 480 minutes: the 360 from 22:00 to 04:00 lie inside the
        ' night window and go to OT1, and the 120 before 22:00 stay regular.
        Punch(root, 1, Today.AddHours(20))
        Punch(root, 0, Today.AddHours(28))

        Dim tot As DataRow = Totals(root)
        Assert.Equal(360, CInt(tot("OT1")))
        Assert.Equal(120, CInt(tot("RegularTotal")))
    End Sub

    <Fact>
    Public Sub OutWithoutInMarksTheDayAnException()
        Use(root)
        Punch(root, 1, Today.AddHours(8))
        Punch(root, 0, Today.AddHours(12))
        ' The 13:00 out follows an out with no in between, so only 08:00 to 12:00 counts, as 240
        ' regular minutes.
        Punch(root, 0, Today.AddHours(13))

        Dim tot As DataRow = Totals(root)
        Assert.Equal(240, CInt(tot("RegularTotal")))
        Dim last As DataRow = Sql(root & "tpData.mdb", "SELECT * FROM tblTransactions ORDER BY CalcAsTransDate DESC").Rows(0)
        ' The unmatched out carries -1000001 in both its own and its daily total.
        Assert.Equal(-1000001, CInt(last("TransTotal")))
        Assert.Equal(-1000001, CInt(last("DailyTotal")))
    End Sub

End Class
