Imports System.Drawing
Imports System.IO
Imports Microsoft.Win32
Imports Xunit
Imports ralbeRix
Imports ralbeRix.tpClockMod

' The main window's start (FrmMain_Load, raised by Show as in the program) in this process, on a
' temporary data folder and cloud folder. The registry values the start reads are set here; the
' product key's values, the settings, the service state folder and the working folder are put
' back at the end. Mono keeps eight inotify instances for good for each window (its designer's
' path-less file watchers), so the tests share windows where they can.
Public Class MainWindowStart
    Implements IDisposable

    Private Const Key As String = "Software\ZalvaRex Corporation\Time and Attendance IV"
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "MainWindowTests" & Guid.NewGuid().ToString("N")) & "/"
    Friend ReadOnly Data As String = Root & "data/"
    Private ReadOnly Cloud As String = Root & "Dropbox/ZalvaRex"
    Private ReadOnly SavedKey As New List(Of Tuple(Of String, String, Object))
    Private ReadOnly SavedSettings() As String = {ralbeRix.My.MySettings.Default.TPDataConnectionString, ralbeRix.My.MySettings.Default.tpNetworkConnectionString}
    Private ReadOnly SavedDir As String = Environment.CurrentDirectory
    Private ReadOnly SavedState As String = Environment.GetEnvironmentVariable("SERVICEPROCESS_STATE")
    Friend ReadOnly Opened As New List(Of String)
    Private ReadOnly Windows As New List(Of FrmMain)

    Public Sub New()
        ForEachKey(Key, Sub(k, p) SavedKey.AddRange(k.GetValueNames().Select(Function(n) Tuple.Create(p, n, k.GetValue(n)))))
        ClearValues()
        tpSysInfo = New tpSystemInfo_Rec ' a new program's module state, not another test's folders
        tpCloudPath = New TPCloudPath_Rec
        Directory.CreateDirectory(Data)
        Directory.CreateDirectory(Cloud)
        Environment.CurrentDirectory = Root
        Environment.SetEnvironmentVariable("SERVICEPROCESS_STATE", Root & "svc") ' no service installed
        Dim repo As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(New Uri(GetType(MainWindowTests).Assembly.CodeBase).LocalPath), "../../../.."))
        Sql("tpData.mdb", File.ReadAllText(Path.Combine(repo, "ralbeRix/Database/tpData.sql")))
        ' the shipped template, as UpdatetpNetworkDatabase copies it beside tpData.mdb
        Sql("tpNetwork.mdb", File.ReadAllText(Path.Combine(repo, "ralbeRix/Database/tpNetwork.sql")))
        ' where the first start's DataLocationOptions and DiaRemoteQuestion leave the choices
        SetReg("DataPath", "0", Data)
        SetReg("Remote", "Remote", "False")
        ralbeRix.My.MySettings.Default("TPDataConnectionString") = TPUtilityMod.TPChangeDatabaseDataSource(SavedSettings(0), Data & "tpData.mdb")
        ralbeRix.My.MySettings.Default("tpNetworkConnectionString") = TPUtilityMod.TPChangeDatabaseDataSource(SavedSettings(1), Data & "tpNetwork.mdb")
        ' The module's adapters keep the connection they first made; a new program makes them from
        ' the settings the start sets.
        For Each ta In New Object() {taExtreme, taBririnia, taPhone, taTap, taPC, taLocation, taCompany}
            ta.Connection.ConnectionString = If(ta Is taLocation OrElse ta Is taCompany, ralbeRix.My.MySettings.Default.TPDataConnectionString, ralbeRix.My.MySettings.Default.tpNetworkConnectionString)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each w In Windows
            ' The window holds no Dispose for its components: its timers would tick on, and each of
            ' its file watchers holds an inotify instance.
            For Each f In GetType(FrmMain).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(FileSystemWatcher) OrElse x.FieldType Is GetType(Timer))
                CType(f.GetValue(w), IDisposable).Dispose()
            Next
            w.Dispose()
        Next
        ClearValues()
        For Each v In SavedKey
            Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(v.Item1)
                k.SetValue(v.Item2, v.Item3)
            End Using
        Next
        ralbeRix.My.MySettings.Default("TPDataConnectionString") = SavedSettings(0)
        ralbeRix.My.MySettings.Default("tpNetworkConnectionString") = SavedSettings(1)
        ralbeRix.My.MySettings.Default.Save()
        Environment.CurrentDirectory = SavedDir
        Environment.SetEnvironmentVariable("SERVICEPROCESS_STATE", SavedState)
        Directory.Delete(Root, True)
    End Sub

    ' Visits the key and every key below it, each opened by the name the program gives it (with a
    ' closing "\"): Mono's registry keeps one cache per name, and deleting keys leaves stale ones.
    Private Shared Sub ForEachKey(p As String, act As Action(Of RegistryKey, String))
        Dim subs() As String
        Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(p & "\")
            act(k, p & "\")
            subs = k.GetSubKeyNames()
        End Using
        For Each s In subs
            ForEachKey(p & "\" & s, act)
        Next
    End Sub

    Private Shared Sub ClearValues()
        ForEachKey(Key, Sub(k, p)
                            For Each n In k.GetValueNames()
                                k.DeleteValue(n)
                            Next
                        End Sub)
    End Sub

    Friend Shared Sub SetReg(subKey As String, name As String, value As String)
        Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(Key & "\" & subKey & "\")
            k.SetValue(name, value)
        End Using
    End Sub

    Friend Shared Function GetReg(subKey As String, name As String) As Object
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(Key & "\" & subKey & "\")
            Return k.GetValue(name)
        End Using
    End Function

    ' Runs SQL on a database of the data folder with the sqlite3 program.
    Friend Function Sql(db As String, script As String) As String
        Dim p As New Process With {.StartInfo = New ProcessStartInfo("sqlite3", """" & Data & db & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}}
        p.Start()
        p.StandardInput.Write(script)
        p.StandardInput.Close()
        Dim result As String = p.StandardOutput.ReadToEnd().Trim()
        p.WaitForExit()
        Return result
    End Function

    ' Opens the main window as the program does; a dialog the start opens is noted and closed.
    Friend Function Start() As FrmMain
        Dim main As New FrmMain
        Windows.Add(main)
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If f IsNot main AndAlso f.Modal Then
                                            Opened.Add(f.Name)
                                            f.DialogResult = DialogResult.OK
                                        End If
                                    Next
                                End Sub
        closer.Start()
        main.Show()
        closer.Stop()
        Application.DoEvents()
        Return main
    End Function

    ' The icon view's picture and name label of slot i.
    Friend Shared Function Station(main As FrmMain, list As String, i As Integer) As Control
        Return CType(GetType(FrmMain).GetField(list, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), Control())(i)
    End Function

    Friend Shared Function Slot(name As String) As Integer
        Return Array.FindIndex(ClockStns, Function(c) c.Visible AndAlso c.Name = name)
    End Function

    ' One station of each kind in tpNetwork.mdb (as the station wizards store them) and one of each
    ' kind in the cloud folder (written by the program's own property writers, the Tap's and the
    ' phones' files as the clock and the phone apps leave them), all at location Main.
    Friend Sub MakeStations()
        TPRegistryMod.TPDataPath.Root = Data
        UpdatetpNetworkDatabase()
        Sql("tpNetwork.mdb", "INSERT INTO tbl4520 VALUES (1, 'Front Door', '4520-001234', '', '', 'V1.00', '', '0.0.0.0', '255.255.255.0', '', '', 1, '0.0.0.0', 1, 1, 1, 'Main', 0, 0);" &
            "INSERT INTO tbl2830 (LogicalName, SerialNumber, Location, HeadValue, TailValue) VALUES ('Warehouse', '2830-5678', 'Main', 0, 0);" &
            "INSERT INTO tbl2700 (ComputerName, ProductNumber, SerialNumber, DateNumber, VersionNumber, ClientNumber, RegisterDate, ClockName, Location) VALUES ('OFFICEPC', 'Eval', '0', '0', '0', '0', datetime('now', 'localtime'), 'Office PC', 'Main');" &
            "INSERT INTO tblTap (LogicalName, SerialNumber, Location) VALUES ('Break Room', '2880-4321', 'Main');" &
            "INSERT INTO tblPhone (LogicalName, PhoneNumber, Location, Type) VALUES ('Ann iPhone', '5551234', 'Main', 'iPhone');" &
            "INSERT INTO tblPhone (LogicalName, PhoneNumber, Location, Type) VALUES ('Bob Android', '5555678', 'Main', 'Android');")
        Sql("tpData.mdb", "UPDATE tblSystem SET EnableCloudConnection = 1; INSERT INTO tblLocation VALUES (1, 'Main', 0, 0);")
        SetReg("Cloud", "CloudPath", Cloud)
        File.WriteAllText(Path.Combine(Cloud, "ZalvaRex.Cloud"), "")
        tpCloudPath.Root = Cloud
        GetProductCloudPaths()
        tpWriteBririniaPropertiesFile(New BririniaStnRec With {.Name = "Gate Clock", .SN = "4520-002222", .Location = "Main", .Version = "V1.00", .IPAddress = "0.0.0.0", .SubnetMask = "255.255.255.0"})
        Directory.CreateDirectory(Path.Combine(tpCloudPath.ExtremePath, "X7777"))
        tpWriteExtremePropertiesFile(New ExtremeStnRec With {.Name = "Loading Dock", .SN = "2830-7777", .Location = "Main"})
        Directory.CreateDirectory(Path.Combine(tpCloudPath.PCPath, "pcYARDPC"))
        tpWritePCPropertiesFile("YARDPC", New PCStnRec With {.ComputerName = "YARDPC", .Name = "Yard PC", .ProductNumber = "Eval", .RegisterDate = CStr(Now), .Location = "Main"})
        ' the Tap clock writes its own properties (tpWriteTapPropertiesFile, for a settings change,
        ' writes the serial twice over)
        Directory.CreateDirectory(Path.Combine(tpCloudPath.TapPath, "tap8888"))
        tpWriteSecureFile(Path.Combine(tpCloudPath.TapPath, "tap8888", "Properties"), "SERIAL NUMBER: 2880-8888" & vbCrLf & "NAME: Canteen Tap" & vbCrLf & "LOCATION: Main" & vbCrLf)
        For Each phone In {tpCloudPath.iPhonePath & "/iP5559999|Cloud iPhone", tpCloudPath.aPhonePath & "/aP5558888|Cloud Android"}
            Dim folder As String = phone.Split("|"c)(0)
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, "name.txt"), phone.Split("|"c)(1) & vbCrLf)
            File.WriteAllText(Path.Combine(folder, "Location.txt"), "Main" & vbCrLf & "True" & vbCrLf)
        Next
    End Sub

    Friend Shared ReadOnly DbStations() As String = {"Front Door", "Warehouse", "Office PC", "Break Room", "Ann iPhone", "Bob Android"}
    Friend Shared ReadOnly CloudStations() As String = {"Gate Clock", "Loading Dock", "Yard PC", "Canteen Tap", "Cloud iPhone", "Cloud Android"}
End Class

Public Class MainWindowTests

    <Fact>
    Public Sub StartsOnAFreshDataFolder()
        Using env As New MainWindowStart
            Dim main As FrmMain = env.Start()

            Assert.Equal("LanriLin - Local", main.Text)
            Assert.True(main.Visible)
            Assert.True(main.PanelNoDevices.Visible)
            Assert.Equal({"WizWhichClocks"}, env.Opened) ' the new-clock wizard, as there are no stations
            Assert.Equal("4.92", env.Sql("tpNetwork.mdb", "SELECT DatabaseVersion FROM tblSys;")) ' the template brought up to date
            Assert.Equal("Icon", MainWindowStart.GetReg("LanriLin", "View"))
            Assert.True(main.tmrUSBScan.Enabled)
            ' With no mpr.dll here no drive is mapped to a network share: the data folder counts as
            ' local (the service set-up rests on it), a blank path does not.
            Assert.True(TPRegistryMod.IsDriveLocal(env.Data))
            Assert.False(TPRegistryMod.IsDriveLocal(" "))
        End Using
    End Sub

    <Fact>
    Public Sub RemoteStartShowsTheLocationsCloudStations()
        Using env As New MainWindowStart
            env.MakeStations()
            MainWindowStart.SetReg("Remote", "Remote", "True")
            MainWindowStart.SetReg("Remote", "Location", "Main")
            Dim main As FrmMain = env.Start()

            Assert.Equal("LanriLin - Remote: Main", main.Text)
            Assert.Equal(MainWindowStart.CloudStations.OrderBy(Function(n) n), ClockStns.Where(Function(c) c.Visible).Select(Function(c) c.Name).OrderBy(Function(n) n))
            For Each name In MainWindowStart.CloudStations
                Assert.True(MainWindowStart.Station(main, "PicStnlst", MainWindowStart.Slot(name)).Visible, name)
                Assert.NotNull(CType(MainWindowStart.Station(main, "PicStnlst", MainWindowStart.Slot(name)), PictureBox).Image)
                Assert.Equal(name, MainWindowStart.Station(main, "lblStnLst", MainWindowStart.Slot(name)).Text)
            Next
        End Using
    End Sub
End Class

' One window started at the main location on a data folder and a cloud folder with stations of
' each kind, shared by the view tests.
Public Class StationsWindow
    Inherits MainWindowStart
    Public ReadOnly Main As FrmMain

    Public Sub New()
        MakeStations()
        Main = Start()
    End Sub
End Class

Public Class MainWindowViewTests
    Implements IClassFixture(Of StationsWindow)
    Private ReadOnly W As StationsWindow
    Private ReadOnly Main As FrmMain

    Public Sub New(w As StationsWindow)
        Me.W = w
        Main = w.Main
    End Sub

    Private Function Station(list As String, name As String) As Control
        Return MainWindowStart.Station(Main, list, MainWindowStart.Slot(name))
    End Function

    <Fact>
    Public Sub StartsWithTheStationsOfTheDatabaseAndTheCloud()
        Assert.Empty(W.Opened)
        Assert.False(Main.PanelNoDevices.Visible)
        For Each name In MainWindowStart.DbStations.Concat(MainWindowStart.CloudStations)
            Assert.True(MainWindowStart.Slot(name) >= 0, name) ' the cloud's stations were copied into tpNetwork.mdb
        Next
        ' In icon view the stored stations and every phone show with their icon and name; the
        ' other cloud stations only on an Enterprise licence or at a remote location.
        Main.mnuIconView.PerformClick()
        For Each name In MainWindowStart.DbStations.Concat({"Cloud iPhone", "Cloud Android"})
            Assert.True(Station("PicStnlst", name).Visible, name)
            Assert.NotNull(CType(Station("PicStnlst", name), PictureBox).Image)
            Assert.Equal(name, Station("lblStnLst", name).Text)
        Next
        Assert.False(Station("PicStnlst", "Gate Clock").Visible)

        Main.mnuListView.PerformClick()
        Assert.True(Main.dgvClocks.Visible)
        Assert.Equal(MainWindowStart.DbStations.Concat(MainWindowStart.CloudStations).OrderBy(Function(n) n),
                     Main.dgvClocks.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).Where(Function(n) n <> "New iPhone").OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub ViewChoiceIsSavedAndReadBackAtTheNextStart()
        Main.mnuListView.PerformClick()
        Assert.Equal("List", MainWindowStart.GetReg("LanriLin", "View"))

        Dim again As FrmMain = W.Start()
        Assert.True(again.mnuListView.Checked)
        Assert.True(again.dgvClocks.Visible)
        Assert.False(MainWindowStart.Station(again, "PicStnlst", 0).Visible)

        again.mnuIconView.PerformClick()
        Assert.Equal("Icon", MainWindowStart.GetReg("LanriLin", "View"))
        Assert.False(again.dgvClocks.Visible)
        Assert.True(MainWindowStart.Station(again, "PicStnlst", MainWindowStart.Slot("Front Door")).Visible)
    End Sub

    <Fact>
    Public Sub LabelsShowNameNumberOrLocation()
        Main.mnuIconView.PerformClick()
        Dim label As Control = Station("lblStnLst", "Front Door")

        Main.mnuViewByNumber.Checked = False
        Main.mnuViewByNumber.PerformClick()
        Assert.Equal("4520-001234", label.Text)
        Main.mnuViewByLocation.Checked = False
        Main.mnuViewByLocation.PerformClick()
        Assert.Equal("Main", label.Text)
        Main.mnuViewByName.Checked = False
        Main.mnuViewByName.PerformClick()
        Assert.Equal("Front Door", label.Text)
    End Sub

    <Fact>
    Public Sub RefreshShowsAStationAddedToTheCloud()
        Main.mnuIconView.PerformClick()
        Dim folder As String = Path.Combine(tpCloudPath.iPhonePath, "iP5550000")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "name.txt"), "New iPhone" & vbCrLf)

        Main.mnuRefresh.PerformClick()

        Assert.True(Station("PicStnlst", "New iPhone").Visible)
        Assert.Equal("New iPhone", Station("lblStnLst", "New iPhone").Text)
        ' the phones still in the list keep their rows, of every phone kind
        Assert.Equal("5", W.Sql("tpNetwork.mdb", "SELECT COUNT(*) FROM tblPhone;"))
    End Sub

    ' The list view's column 0 holds the station's slot; a sorted list keeps each row's colour and
    ' right-click menu with the station it shows, and each kind gets its menu.
    <Fact>
    Public Sub ListRowsKeepTheirStationWhenSorted()
        Main.mnuListView.PerformClick()
        Dim front As Integer = MainWindowStart.Slot("Front Door")
        ClockStns(front).NoOfTrans = 2 ' punches waiting
        Main.dgvClocks.Sort(Main.colClkName, ComponentModel.ListSortDirection.Descending)
        Main.DisplayClocks()
        ClockStns(front).NoOfTrans = 0

        For Each r As DataGridViewRow In Main.dgvClocks.Rows
            Assert.Equal(If(CInt(r.Cells(0).Value) = front, Color.Red, Color.Empty), r.DefaultCellStyle.ForeColor)
        Next

        Main.dgvClocks.Sort(Main.colClkName, ComponentModel.ListSortDirection.Ascending)
        Dim row As Integer = Main.dgvClocks.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = front).Index
        RightClick(row)
        Assert.Equal(front, ClkIndex)
        Assert.True(Main.cmnuBririniaRightClick.Visible)
        Main.cmnuBririniaRightClick.Close()

        ' a phone's row gives the phone menu, as its icon does
        RightClick(Main.dgvClocks.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = "Bob Android").Index)
        Assert.True(Main.cmnuPhoneRightClick.Visible)
        Main.cmnuPhoneRightClick.Close()

        ' with an earlier slot hidden, the last station's row is still the one that turns red
        Dim last As Integer = Array.FindLastIndex(ClockStns, Function(c) c.Visible)
        ClockStns(0).Visible = False
        ClockStns(last).NoOfTrans = 2
        Main.DisplayClocks()
        ClockStns(0).Visible = True
        ClockStns(last).NoOfTrans = 0
        For Each r As DataGridViewRow In Main.dgvClocks.Rows
            Assert.Equal(If(CInt(r.Cells(0).Value) = last, Color.Red, Color.Empty), r.DefaultCellStyle.ForeColor)
        Next
        Main.DisplayClocks()
    End Sub

    Private Sub RightClick(row As Integer)
        GetType(FrmMain).GetMethod("dgvClocks_CellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main,
            {Main.dgvClocks, New DataGridViewCellMouseEventArgs(1, row, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))})
    End Sub
End Class
