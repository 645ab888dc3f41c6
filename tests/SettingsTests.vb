Imports System.IO
Imports Xunit
Imports ralbeRix
Imports ralbeRix.tpClockMod

' ralbeRix's station settings, network functions, service, system settings and PC licence, each opened
' as the main window's handlers open them, on databases and a cloud folder made in a temp folder.
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "Settings" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Bin As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "ralbeRix", "src", "bin", "Debug", "net48"))
    ' The texts of the message boxes the code showed; each is answered with its default button.
    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answerer As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New()
        Directory.CreateDirectory(Root)
        TPUtilityMod.tpAppPath.Root = Bin
        TPRegistryMod.TPDataPath.Root = Root
        File.Copy(Path.Combine(Bin, "Database", "tpData.mdb"), Path.Combine(Root, "tpData.mdb"))
        Global.ralbeRix.My.MySettings.Default.TPDataConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(Root, "tpData.mdb")
        UpdatetpNetworkDatabase()
        Dim net As String = Global.ralbeRix.My.MySettings.Default.tpNetworkConnectionString
        taPC.Connection.ConnectionString = net : taExtreme.Connection.ConnectionString = net
        taBririnia.Connection.ConnectionString = net : taPhone.Connection.ConnectionString = net
        taTap.Connection.ConnectionString = net
        taLocation.Connection.ConnectionString = Global.ralbeRix.My.MySettings.Default.TPDataConnectionString
        taLocation.InsertLocation(1, "Front Desk", 0, False)
        tpSysInfo = New tpSystemInfo_Rec
        tpCloudPath = New TPCloudPath_Rec With {.Root = Path.Combine(Root, "cloud")}
        tpCloudWizardMod.GetProductCloudPaths()
        ClockStns = New ClockRec(ClockCapacity) {}
        ClkIndex = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        ' A dialog's file watchers are not among its components: each holds an inotify instance
        ' (128 a user) until it is disposed.
        For Each f As Form In Forms.Concat(Application.OpenForms.Cast(Of Form)).ToList()
            For Each field As Reflection.FieldInfo In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(FileSystemWatcher))
                If field.GetValue(f) IsNot Nothing Then CType(field.GetValue(f), FileSystemWatcher).Dispose()
            Next
            f.Close()
        Next
        Directory.Delete(Root, True)
    End Sub

    ' What to do in a dialog that the code shows and waits for, by the dialog's type.
    Private ReadOnly Answers As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Answers.ContainsKey(f.GetType()) AndAlso f.Visible AndAlso Answered.Add(f) Then Answers(f.GetType())(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                If f.AcceptButton IsNot Nothing Then CType(f.AcceptButton, Button).PerformClick() Else f.Close()
            End If
        Next
    End Sub

    ' Keeps the values of the user's keys Time and Attendance IV\<name> and gives what puts them back.
    ' Each name is written as the program writes it: within one process Mono keeps "X" and "X\" as
    ' two keys, and the later one to be saved overwrites the other.
    Private Shared Function Keep(ParamArray names() As String) As Action
        Dim restores As New List(Of Action)
        For Each name As String In names
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ZalvaRex Corporation\Time and Attendance IV\" & name)
            Dim values As Dictionary(Of String, Object) = key.GetValueNames().ToDictionary(Function(v) v, Function(v) key.GetValue(v))
            restores.Add(Sub()
                             ' The code may have deleted and made the key again.
                             Dim again As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ZalvaRex Corporation\Time and Attendance IV\" & name)
                             For Each v As String In again.GetValueNames().Where(Function(n) Not values.ContainsKey(n))
                                 again.DeleteValue(v)
                             Next
                             For Each kv As KeyValuePair(Of String, Object) In values
                                 again.SetValue(kv.Key, kv.Value)
                             Next
                         End Sub)
        Next
        Return Sub() restores.ForEach(Sub(r) r())
    End Function

    ' The forms a test made, closed with their watchers at its end.
    Private ReadOnly Forms As New List(Of Form)

    ' Shows a dialog as its menu handler does, without waiting: its Load runs.
    Private Function Opened(Of T As Form)(dialog As T) As T
        Forms.Add(dialog)
        dialog.Show()
        Return dialog
    End Function

    Private Shared Function Control(Of T As Windows.Forms.Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(form As Form, name As String)
        Control(Of Button)(form, name).PerformClick()
    End Sub

    ' A typed table's first row (the typed tables are taken as Object here).
    Private Shared Function First(table As Object) As Object
        Return table.Rows(0)
    End Function

    Private Shared Sub Handler(target As Object, name As String)
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {Nothing, EventArgs.Empty})
    End Sub

    ' One main window for all the tests: under Mono each of its eight designer file watchers (no
    ' path yet) keeps an inotify instance for good, and a user has 128.
    Private Shared Main As FrmMain

    ' The main window with its station controls listed as its start lists them.
    Private Function MainWindow() As FrmMain
        If Main IsNot Nothing Then Return Main
        Main = New FrmMain
        For Each list In {"PicStnlst:picStn", "lblStnLst:lblStn", "lblConnLst:lblConn"}
            Dim field As Reflection.FieldInfo = GetType(FrmMain).GetField(list.Split(":"c)(0), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim items As Array = Array.CreateInstance(field.FieldType.GetElementType(), 40)
            For i As Integer = 0 To 39
                items.SetValue(Main.Controls.Find(list.Split(":"c)(1) & i, True)(0), i)
            Next
            field.SetValue(Main, items)
        Next
        Return Main
    End Function

    ' Job 1 (phone): the location goes to tpNetwork.mdb and the phone's Location.txt and is shown
    ' again; the profile list writes Profiles.csv with the cloud's users.
    <Fact>
    Public Sub PhoneLocationAndProfilesAreSavedAndShownAgain()
        taPhone.InsertPhone("5550101", "XBlue Android", "Lobby phone", False, "")
        Dim phones As Object = taPhone.GetData()
        ClockStns(0) = New ClockRec With {.Type = "XBlue Android", .Number = "5550101", .idx = phones.Rows(0)("PKey"), .Visible = True, .Cloud = True}
        ' A user's file in the cloud folder, named as the list takes it (upper-case .CSV).
        File.WriteAllText(Path.Combine(tpCloudPath.Root, "0007.CSV"), "0,Ann Smith,7,0000000000000000,2026-01-01,0,0,0,0,0,0,0,Acme,Front Desk,Office,Day,Hourly,Door,,True,False,False,False,False,False,False,0,0" & vbCrLf)

        Dim settings As DiaPhoneSettings = Opened(New DiaPhoneSettings)
        Control(Of ComboBox)(settings, "cboxLocation").Text = "Front Desk"
        Control(Of CheckBox)(settings, "chkEnableLocation").Checked = True
        Click(settings, "btnSave")
        settings = Opened(New DiaPhoneSettings)
        Assert.Equal("Front Desk", Control(Of ComboBox)(settings, "cboxLocation").Text)
        Assert.True(Control(Of CheckBox)(settings, "chkEnableLocation").Checked)
        settings.Close()
        Dim folder As String = Path.Combine(tpCloudPath.aXPhonePath, "aP5550101")
        Assert.Equal({"Front Desk", "True"}, File.ReadAllLines(Path.Combine(folder, "Location.txt")))

        Dim profiles As DiaPhoneProfileList = Opened(New DiaPhoneProfileList)
        Assert.Equal({"0007", "Ann Smith", "Front Desk", "Acme", "Office", "Day"}, Control(Of DataGridView)(profiles, "dgvUsers").Rows(0).Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) CStr(c.Value)).ToArray())
        Click(profiles, "OK_Button")
        Dim lines() As String = File.ReadAllLines(Path.Combine(folder, "Profiles.csv"))
        Assert.Equal("PROFILES: All", lines(0))
        Assert.Equal("0,0007,""Ann Smith"",0000000000000000,0,0,1", lines(1))
    End Sub

    ' Job 7: a key that ValidatePCSerialNumber refuses leaves OK off; no key is accepted here.
    <Fact>
    Public Sub PCLicenceRefusesAKeyThatDoesNotValidate()
        ClockStns(0) = New ClockRec With {.Type = "PC", .Number = SystemInformation.ComputerName, .Visible = True}
        Dim lic As DiaPCLicense = Opened(New DiaPCLicense)
        For Each box In {"txtSN1:2701", "txtSN2:00010", "txtSN3:C1524", "txtSN4:T999", "txtSN5:0A00D0"}
            Control(Of TextBox)(lic, box.Split(":"c)(0)).Text = box.Split(":"c)(1)
        Next
        lic.SetValidStatus()
        Assert.False(Control(Of Button)(lic, "btnOK").Enabled)
        Assert.True(Control(Of Label)(lic, "lblInValid").Visible)
        Assert.Equal("Invalid", ValidatePCSerialNumber("2701-00010-C1524-T999-0A00D0"))
        Assert.Equal("Invalid", tpValidatePCSerialNumber("2701-00010-C1524-T999-0A00D0"))
        Assert.Equal("Invalid", ValidatePCSerialNumber("Eval"))
        Assert.Equal("Eval", ValidatePCSerialNumber("Eval-00000-A0000-T000-0A00A0"))
    End Sub

    ' Job 7: Evaluate starts the 30 days once; pressing it again keeps the first date; after 30
    ' days the count ends and the dialog offers no new evaluation. The hidden spot shows the
    ' stored key and changes nothing.
    <Fact>
    Public Sub PCEvaluationStartsOnceAndEnds()
        Dim name As String = SystemInformation.ComputerName
        ClockStns(0) = New ClockRec With {.Type = "PC", .Number = name, .Visible = True}
        Click(Opened(New DiaPCLicense), "btnEvaluate")
        Assert.Equal(30, tpPCExpirationDays(name))
        Dim rows As Object = taPC.GetDataByComputerName(name)
        rows.Rows(0)("RegisterDate") = Now.AddDays(-31)
        CObj(taPC).Update(rows)
        Click(Opened(New DiaPCLicense), "btnEvaluate")
        rows = taPC.GetDataByComputerName(name)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("Eval", rows.Rows(0)("ProductNumber"))
        Assert.Equal(-1, tpPCExpirationDays(name))
        Dim lic As DiaPCLicense = Opened(New DiaPCLicense)
        Assert.False(Control(Of Button)(lic, "btnEvaluate").Visible)
        Assert.Equal("The evaluation period has ended.", Control(Of Label)(lic, "lblEvaluation").Text)
        Dim label As Label = Control(Of Label)(lic, "lblSecret")
        label.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, {EventArgs.Empty})
        Assert.Contains("Eval-00000-", Messages.Last())
        Assert.Equal(-1, tpPCExpirationDays(name))
    End Sub

    ' Job 7: a cloud PC clock's evaluation line older than 30 days is entered as expired ("Ex"),
    ' a newer one keeps its date code.
    <Fact>
    Public Sub CloudEvaluationOlderThan30DaysIsEnteredExpired()
        Directory.CreateDirectory(tpCloudPath.PCPath)
        File.WriteAllText(Path.Combine(tpCloudPath.PCPath, "PCL"),
                          "OLDPC,Eval-00000-" & EncryptDate(Now.AddDays(-40)) & "-T000-0A00A0" & vbCrLf &
                          "NEWPC,Eval-00000-" & EncryptDate(Now.AddDays(-10)) & "-T000-0A00A0" & vbCrLf)
        UpdateNetworkPCCloudLicenses()
        Assert.Equal("Ex", First(taPC.GetDataByComputerName("OLDPC"))("DateNumber"))
        Assert.Equal(EncryptDate(Now.AddDays(-10)), First(taPC.GetDataByComputerName("NEWPC"))("DateNumber"))
        Assert.Equal(20, tpPCCloudExpirationDays(File.ReadAllLines(Path.Combine(tpCloudPath.PCPath, "PCL"))(1).Split(","c)(1)))
    End Sub

    ' Job 4: the status poll reads the service manager's state; auto-collect on and off sends 128
    ' and 129 to the running service and keeps the choice where tpServiceControl copies it from; the log shows
    ' the service's log file and Clear empties it.
    <Fact>
    Public Sub ServicePollAutoCollectAndLog()
        Dim state As String = Path.Combine(Root, "state", "ZalvaRex Service")
        Directory.CreateDirectory(Path.Combine(state, "commands"))
        File.WriteAllText(Path.Combine(state, "program"), Path.Combine(Bin, "ralbeRix.exe"))
        File.WriteAllText(Path.Combine(state, "status"), "Running " & Process.GetCurrentProcess().Id)
        Dim oldState As String = Environment.GetEnvironmentVariable("SERVICEPROCESS_STATE")
        Dim restore As Action = Keep("")
        Environment.SetEnvironmentVariable("SERVICEPROCESS_STATE", Path.Combine(Root, "state"))
        Try
            SC = Activator.CreateInstance(GetType(FrmMain).Assembly.GetType("System.ServiceProcess.ServiceController"), "ZalvaRex Service")
            Dim main As FrmMain = MainWindow()
            tpCheckNetwork_F = False
            Handler(main, "tmrServiceStatus_Tick")
            Assert.Equal("Running", Control(Of Label)(main, "lblServiceStatus").Text)
            Handler(main, "mnuEnableCloudAutoCollection_Click")
            Assert.True(tpCloudWizardMod.tpGetServiceAutoCloudCollect("CurrentUser"))
            Handler(main, "mnuEnableCloudAutoCollection_Click")
            Assert.False(tpCloudWizardMod.tpGetServiceAutoCloudCollect("CurrentUser"))
            Assert.Equal({"128", "129"}, Directory.GetFiles(Path.Combine(state, "commands"), "*.cmd").OrderBy(Function(f) f).Select(Function(f) File.ReadAllText(f)).ToArray())
            File.Delete(Path.Combine(state, "status"))
            Handler(main, "tmrServiceStatus_Tick")
            Assert.Equal("Stopped", Control(Of Label)(main, "lblServiceStatus").Text)
            ' a service no longer installed is not running either
            File.Delete(Path.Combine(state, "program"))
            Handler(main, "mnuEnableCloudAutoCollection_Click")
            Assert.Equal({"The ZalvaRex Service must be running in order to make this change."}, Messages.ToArray())

            tpSysInfo.ServicePath = Root
            File.WriteAllText(Path.Combine(Root, "tpServiceLog.txt"), "Command: REFRESH was received.")
            Handler(main, "mnuViewServiceLog2_Click")
            Dim log As DiaServiceLog = Application.OpenForms.OfType(Of DiaServiceLog)().Single()
            Assert.Equal("Command: REFRESH was received.", Control(Of TextBox)(log, "txtServiceLog").Text)
            Click(log, "btnClear")
            Assert.Equal("", File.ReadAllText(Path.Combine(Root, "tpServiceLog.txt")))
        Finally
            Environment.SetEnvironmentVariable("SERVICEPROCESS_STATE", oldState)
            restore()
        End Try
    End Sub

    ' The service set-up on a local install, with the machine's settings unchanged, points the
    ' command and answer folders at the data folder that it saves as the service's.
    <Fact>
    Public Sub ServiceSetupUsesTheDataFolderForTheServiceFolders()
        Dim state As String = Path.Combine(Root, "state", "ZalvaRex Service")
        Directory.CreateDirectory(state)
        File.WriteAllText(Path.Combine(state, "program"), Path.Combine(Bin, "ralbeRix.exe"))
        File.WriteAllText(Path.Combine(state, "status"), "Running " & Process.GetCurrentProcess().Id)
        Dim oldState As String = Environment.GetEnvironmentVariable("SERVICEPROCESS_STATE")
        Dim restore As Action = Keep("LanriLin")
        Dim machine As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\ZalvaRex Corporation\Time and Attendance IV\")
        Dim names() As String = {"DataPath", "CloudPath", "ManagementCloudEnabled"}
        Dim saved() As Object = names.Select(Function(n) machine.GetValue(n)).ToArray()
        Environment.SetEnvironmentVariable("SERVICEPROCESS_STATE", Path.Combine(Root, "state"))
        Try
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin").DeleteValue("ServicePath", False)
            machine.SetValue("DataPath", TPRegistryMod.TPDataPath.Root)
            machine.SetValue("CloudPath", tpCloudPath.Root)
            machine.SetValue("ManagementCloudEnabled", "False")
            Dim main As FrmMain = MainWindow()
            Assert.True(main.SetuptpBririniaService())
            main.tmrServiceStatus.Enabled = False
            Assert.Equal(Path.Combine(Root, "Bririnia\Service\Command\"), tpSysInfo.NetCommandPath)
            Assert.True(Directory.Exists(Path.Combine(Root, "Bririnia", "Service", "Response")))
        Finally
            Environment.SetEnvironmentVariable("SERVICEPROCESS_STATE", oldState)
            restore()
            For i As Integer = 0 To 2
                If saved(i) Is Nothing Then machine.DeleteValue(names(i), False) Else machine.SetValue(names(i), saved(i))
            Next
        End Try
    End Sub

    ' The first start's data folder question, cancelled, ends the login, with or without a remote
    ' choice saved.
    <Fact>
    Public Sub CancelledDataFolderQuestionEndsTheLogin()
        Dim restore As Action = Keep("Remote\")
        Dim database As String = TPRegistryMod.TPDataPath.Database
        Try
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ZalvaRex Corporation\Time and Attendance IV\Remote\").DeleteValue("Remote", False)
            TPRegistryMod.TPDataPath.Database = ""
            Answers(GetType(DataLocationOptions)) = Sub(f) Click(f, "Cancel_Button")
            Assert.False(MainWindow().TPGetLogin())
        Finally
            TPRegistryMod.TPDataPath.Database = database
            restore()
        End Try
    End Sub

    ' A new cloud location: a blank name or one already taken keeps the dialog open; a new one is
    ' made with its password file.
    <Fact>
    Public Sub NewLocationRefusesABlankOrTakenName()
        Dim restore As Action = Keep("Remote\")
        Try
            Directory.CreateDirectory(Path.Combine(tpCloudPath.Root, "SETUP", "LOCATIONS", "Main"))
            Dim dialog As DiaNewLocation = Opened(New DiaNewLocation)
            Click(dialog, "btnNext")
            Control(Of TextBox)(dialog, "txtLocationName").Text = "main"
            Click(dialog, "btnNext")
            Assert.Equal({"Invalid Location Name.", "Location Main already exists."}, Messages.ToArray())
            Assert.Equal(DialogResult.None, dialog.DialogResult)
            Control(Of TextBox)(dialog, "txtLocationName").Text = "Yard"
            Click(dialog, "btnNext")
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
            Assert.True(File.Exists(Path.Combine(tpCloudPath.Root, "SETUP", "LOCATIONS", "Yard", "DWP")))
        Finally
            restore()
        End Try
    End Sub

    ' Job 3: each kind of clock is removed from the right-click menu: its row goes from
    ' tpNetwork.mdb and its cloud folder from the cloud.
    <Fact>
    Public Sub RemoveAClockOfEachKind()
        taPhone.InsertPhone("5550101", "iPhone", "Lobby phone", False, "")
        taTap.InsertTap("Tap 1", "2880-1234", "", "", "", "", False, False, False, False, True)
        taExtreme.InsertExtreme("Dock", "2830-12345", "", "", "", "", "", 0, 0, "", "", False)
        taBririnia.InsertBririnia("Door", "4520-001234", "", "", "", "", "", "", "", "", False, "", False, False, 0, False, "", False)
        Dim pc As Object = taPC.GetDataByComputerName("OFFICE")
        Dim row As Object = pc.NewRow()
        row("ComputerName") = "OFFICE" : row("ProductNumber") = "Eval" : row("RegisterDate") = Now
        pc.Rows.Add(row)
        CObj(taPC).Update(pc)
        Directory.CreateDirectory(Path.Combine(tpCloudPath.iPhonePath, "iP5550101"))
        Directory.CreateDirectory(Path.Combine(tpCloudPath.TapPath, "tap1234"))
        Dim main As FrmMain = MainWindow()
        For Each clock In {"iPhone:5550101:cmnDelete_Click", "Tap:2880-1234:cmnuDeleteTap_Click", "Extreme:2830-12345:cmnuDeleteExtreme_Click",
                           "PC:OFFICE:cmnuRemovePCClock_Click", "Bririnia:4520-001234:cmnuDeleteClock_Click"}
            Dim c() As String = clock.Split(":"c)
            ClockStns(0) = New ClockRec With {.Type = c(0), .Number = c(1), .Visible = True}
            ClkIndex = 0
            Handler(main, c(2))
        Next
        Assert.Equal(0, taPhone.PhoneCount("5550101"))
        Assert.Equal(0, taTap.TapCount("2880-1234"))
        Assert.Equal(0, taExtreme.ExtremeCount("2830-12345"))
        Assert.Equal(0, taBririnia.GetBririniaCountBySN("4520-001234"))
        Assert.Equal(0, CObj(taPC.GetDataByComputerName("OFFICE")).Rows.Count)
        Assert.False(Directory.Exists(Path.Combine(tpCloudPath.iPhonePath, "iP5550101")))
        Assert.False(Directory.Exists(Path.Combine(tpCloudPath.TapPath, "tap1234")))
        Assert.Equal(5, Messages.Count)
    End Sub
    ' Job 1 (Bririnia) and the properties file: a cloud clock's settings go to tpNetwork.mdb and to
    ' its cloud properties file, which a remote install reads back into the same dialog.
    <Fact>
    Public Sub BririniaSettingsRoundTripThroughDatabaseAndPropertiesFile()
        taBririnia.InsertBririnia("Door", "4520-001234", "Acme", "2012-01-01", "0107", "", "127.0.0.1", "255.0.0.0", "00-04-A3-00-12-34", "123456", True, "", False, False, 0, True, "", False)
        ClockStns(0) = New ClockRec With {.Type = "Bririnia", .Number = "4520-001234", .Visible = True, .Cloud = True}
        Dim settings As DiaBririniaSettings = Opened(New DiaBririniaSettings)
        Assert.Equal("01.07", Control(Of Label)(settings, "lblVersionText").Text)
        Control(Of ComboBox)(settings, "cboxLocation").Text = "Front Desk"
        Control(Of CheckBox)(settings, "chkEnableLocation").Checked = True
        Click(settings, "btnSave")
        Assert.Equal("Front Desk", taBririnia.GetLocation("4520-001234"))

        tpSysInfo.Remote = True
        settings = Opened(New DiaBririniaSettings)
        Assert.Equal("Door", Control(Of Label)(settings, "lblClockNameText").Text)
        Assert.Equal("123456", Control(Of Label)(settings, "lblPasswordText").Text)
        Assert.Equal("Front Desk", Control(Of ComboBox)(settings, "cboxLocation").Text)
        Assert.True(Control(Of CheckBox)(settings, "chkEnableLocation").Checked)
        Assert.True(Control(Of CheckBox)(settings, "chkNetworkEnabled").Checked)
    End Sub
    ' Job 5: system settings turn cloud collection on; with no cloud folder saved yet, the cloud
    ' wizard shows its check list and asks for the folder, which is saved and used.
    <Fact>
    Public Sub SystemSettingsTurnOnTheCloudThroughTheWizard()
        Dim restore As Action = Keep("Cloud\", "Extreme\")
        Try
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\").DeleteValue("CloudPath", False)
            Dim cloud As String = Path.Combine(Root, "MyCloud")
            Directory.CreateDirectory(cloud)
            Answers(GetType(DiaSettings)) = Sub(f)
                                                Control(Of CheckBox)(f, "chkCollectDataFromCloud").Checked = True
                                                Control(Of CheckBox)(f, "ChkDiscardInvalidiButtons").Checked = True
                                                Click(f, "OK_Button")
                                            End Sub
            Answers(GetType(DiaCloudCheckList)) = Sub(f) Click(f, "btnContinue")
            Answers(GetType(DiaCloudLocate)) = Sub(f)
                                                   Control(Of TextBox)(f, "txtCloudPath").Text = cloud
                                                   Click(f, "OK_Button")
                                               End Sub
            Handler(MainWindow(), "mnuSysSettings_Click")
            Assert.Equal(cloud, tpCloudWizardMod.GetCloudPath())
            Assert.Equal(Path.Combine(cloud, "ZalvaRex_PC"), tpCloudPath.PCPath)
            Assert.True(CBool(New alvovexDataTableAdapters.tblSystemTableAdapter().GetEnableCloudConnection()))
            Assert.Equal(True, CBool(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\ZalvaRex Corporation\Time and Attendance IV\Extreme\").GetValue("DiscardOrphans")))
        Finally
            restore()
        End Try
    End Sub
    ' Job 6: About shows the program's version and the cloud folder in use.
    <Fact>
    Public Sub AboutShowsVersionAndCloudFolder()
        Dim shown As New List(Of String)
        Answers(GetType(DiaAbout)) = Sub(f)
                                         shown.Add(Control(Of Label)(f, "lblVersion").Text)
                                         shown.Add(Control(Of Label)(f, "lblCloudPathValue").Text)
                                         Click(f, "OK_Button")
                                     End Sub
        Handler(MainWindow(), "mnuAbout_Click")
        Dim v As Version = GetType(FrmMain).Assembly.GetName().Version
        Assert.Equal({"Version: " & v.Major & "." & v.Minor & "     Build:" & v.Build, tpCloudPath.Root}, shown.ToArray())
    End Sub
    ' The service's answer file: the first line naming the command counts; SUCCESS in its second
    ' field passes, anything else is handed back as the message; either way the answer is used up.
    ' A file that names another command, or none, leaves nothing to read.
    <Fact>
    Public Sub ServiceResponseIsReadOnceAndOnlySuccessPasses()
        tpSysInfo.NetResponsePath = Root
        Dim answer As String = ""
        File.WriteAllText(Path.Combine(Root, "001234Response.txt"), "WHO IS OUT THERE" & vbTab & "ERROR: Time Out" & vbCrLf & "SET NAME" & vbTab & "SUCCESS" & vbCrLf)
        Assert.False(tpExtractResponse("001234", "GET NUMBER OF TRANS", answer))
        Assert.Equal("", answer)
        Assert.True(tpExtractResponse("001234", "SET NAME", answer))
        Assert.Equal("SUCCESS", answer)
        Assert.False(File.Exists(Path.Combine(Root, "001234Response.txt")))
        Assert.False(tpExtractResponse("001234", "SET NAME", answer))
        File.WriteAllText(Path.Combine(Root, "001234Response.txt"), "SET PASSWORD" & vbTab & "ERROR: Time Out" & vbCrLf)
        Assert.False(tpExtractResponse("001234", "SET PASSWORD", answer))
        Assert.Equal("ERROR: Time Out", answer)
        Assert.False(File.Exists(Path.Combine(Root, "001234Response.txt")))
    End Sub
    ' Job 5: the no-devices panel's cloud-folder link takes a new folder, saves it and reloads the
    ' stations from the database (the fuller handler, which the link now runs).
    <Fact>
    Public Sub CloudFolderLinkSavesTheFolderAndReloadsStations()
        Dim restore As Action = Keep("Cloud\")
        Try
            Dim cloud As String = Path.Combine(Root, "OtherCloud")
            Directory.CreateDirectory(cloud)
            taBririnia.InsertBririnia("Door", "4520-001234", "", "", "0107", "", "", "", "", "", False, "", False, False, 0, False, "", False)
            Answers(GetType(DiaCloudPathLocate)) = Sub(f)
                                                       Control(Of TextBox)(f, "txtCloudPath").Text = cloud
                                                       Click(f, "OK_Button")
                                                   End Sub
            Dim main As FrmMain = MainWindow()
            Dim link As LinkLabel = Control(Of LinkLabel)(main, "LLabelCloudFolder")
            link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(Nothing)})
            Assert.Equal(cloud, tpCloudWizardMod.GetCloudPath())
            Assert.Equal("4520-001234", ClockStns(0).Number)
        Finally
            restore()
        End Try
    End Sub
    ' Job 1 (Bririnia USB network): on a local install the dialog reads the clock's row by its
    ' serial and shows its network settings.
    <Fact>
    Public Sub BririniaUsbNetworkShowsTheLocalClocksSettings()
        taBririnia.InsertBririnia("Door", "4520-001234", "Acme", "2012-01-01", "0107", "", "192.168.0.5", "255.255.255.0", "00-04", "123456", True, "", False, False, 0, False, "", False)
        ClockStns(0) = New ClockRec With {.Type = "Bririnia", .Number = "4520-001234", .Visible = True}
        Dim network As DiaBririniaUSBNetwork = Opened(New DiaBririniaUSBNetwork)
        Assert.Equal("192.168.0.5", CObj(Control(Of Control)(network, "txtIpAddress")).IPAddress)
        Assert.False(Control(Of RadioButton)(network, "rbDHCP").Checked)
        Assert.Empty(Messages)
    End Sub
    ' Job 2: a network function hands the service a command file named by the clock's serial and
    ' waits for the answer file; here the test plays the service's part (tpService takes
    ' Command<serial>.txt and answers in <serial>Response.txt). On SUCCESS the new name is stored.
    <Fact>
    Public Sub NetworkSetNameSendsTheCommandAndStoresTheNameOnSuccess()
        taBririnia.InsertBririnia("Door", "4520-001234", "", "", "0107", "", "", "", "", "", True, "", True, False, 0, False, "", False)
        ClockStns(0) = New ClockRec With {.Type = "Bririnia", .Number = "4520-001234", .Name = "Door", .Visible = True, .Network = True}
        ' The folders as the main window's start names them (MONO_IOMAP maps the backslashes).
        tpSysInfo.NetCommandPath = Path.Combine(Root, "Bririnia\Service\Command\")
        tpSysInfo.NetResponsePath = Path.Combine(Root, "Bririnia\Service\Response\")
        Dim command As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Root, "Bririnia", "Service", "Command")).FullName, "Command001234.txt")
        Dim response As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Root, "Bririnia", "Service", "Response")).FullName, "001234Response.txt")
        Dim sent As String = ""
        Dim service As Threading.Tasks.Task = Threading.Tasks.Task.Run(
            Sub()
                Do Until File.Exists(command) AndAlso New FileInfo(command).Length > 0
                    Threading.Thread.Sleep(50)
                Loop
                sent = File.ReadAllText(command)
                File.WriteAllText(response, "SET NAME" & vbTab & "SUCCESS" & vbCrLf)
            End Sub)
        Dim dialog As DiaBririniaNetSetClockName = Opened(New DiaBririniaNetSetClockName)
        Control(Of TextBox)(dialog, "TxtStationName").Text = "Warehouse"
        Click(dialog, "OK_Button")
        Assert.Equal("SET NAME" & vbTab & "Warehouse" & vbCrLf, sent)
        Assert.Equal({"The Name was set successfully."}, Messages.ToArray())
        Assert.Equal("Warehouse", taBririnia.GetLogicalName("4520-001234"))
    End Sub
End Class
