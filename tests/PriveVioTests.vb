Imports System.IO
Imports System.Reflection
Imports System.Reflection.Emit
Imports System.Threading
Imports Xunit

Public Class PriveVioTests

    <Fact>
    Public Sub StartWithoutServiceProgramKeepsDefaultHeader()
        ' An empty folder holds neither the updater nor a service program, so the status check
        ' must leave the header as the form built it and keep the update button hidden.
        Dim frm As New PriveVio.FrmMain()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "PriveVioEmpty" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim before As String = GetControl(frm, "lblUpdateHeader").Text
        ' The header is read before tpAppsDir is pointed at the folder, so the comparison is
        ' against the form's starting text; tpAppsDir is non-public and reached only through
        ' reflection.
        GetType(PriveVio.FrmMain).GetField("tpAppsDir", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, dir)
        frm.tpGetCurrentStatus()
        Assert.Equal(before, GetControl(frm, "lblUpdateHeader").Text)
        Assert.False(GetControl(frm, "btnUpdate").Visible)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub StartWithNoNewerVersionShowsUpToDate()
        ' Installed 2.0 with 1.5 waiting in Updates: an older update file must not count as found.
        Dim frm As PriveVio.FrmMain = FormFor(ServiceFolder(New Version(2, 0), New Version(1, 5)))
        frm.tpGetCurrentStatus()
        Assert.Equal("ZalvaRex Service is up to date", GetControl(frm, "lblUpdateHeader").Text)
    End Sub

    <Fact>
    Public Sub StartWithNewerVersionShowsFoundUpdates()
        ' Installed 1.0 with 1.1 waiting: a rise in the minor number alone is enough to report
        ' updates.
        Dim frm As PriveVio.FrmMain = FormFor(ServiceFolder(New Version(1, 0), New Version(1, 1)))
        frm.tpGetCurrentStatus()
        Assert.Equal("Found Updates for ZalvaRex Service!", GetControl(frm, "lblUpdateHeader").Text)
    End Sub

    <Fact>
    Public Sub UpdateStopsTheRunningServiceThenInstalls()
        Dim dir As String = ServiceFolder(New Version(1, 0), New Version(2, 0))
        Dim service As Process = RunningService(Path.Combine(dir, "ZalvaRex Service.exe"))
        Dim received As String = Nothing
        ' SERVICEPROCESS_STATE is only set by RunningService, so the queue path can be built only
        ' after that call.
        Dim queue As String = Path.Combine(Environment.GetEnvironmentVariable("SERVICEPROCESS_STATE"), "ZalvaRex Service", "commands")
        ' This thread plays the service: it polls every 50 ms for a .cmd file, keeps the first
        ' one's text and kills the process; as a background thread it cannot hold the test host
        ' open if no command ever comes.
        Dim serviceSide As New Thread(Sub()
                                          Do While Directory.GetFiles(queue, "*.cmd").Length = 0
                                              Thread.Sleep(50)
                                          Loop
                                          received = File.ReadAllText(Directory.GetFiles(queue, "*.cmd")(0))
                                          service.Kill()
                                      End Sub) With {.IsBackground = True}
        serviceSide.Start()
        Dim frm As PriveVio.FrmMain = FormFor(dir)
        frm.tpGetCurrentStatus()
        ' btnUpdate_Click is non-public, so it is invoked through reflection with a null sender
        ' and empty event arguments, after the status check has run on the same folder.
        GetType(PriveVio.FrmMain).GetMethod("btnUpdate_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
        Assert.Equal("199", received)
        Assert.Equal(New Version(2, 0, 0, 0), AssemblyName.GetAssemblyName(Path.Combine(dir, "ZalvaRex Service.exe")).Version)
    End Sub

    <Fact>
    Public Sub CheckResultsBesideTheUpdatersTwoCodes()
        Dim dir As String = ServiceFolder(New Version(1, 0), Nothing)
        ' With no update version, Updates gets a text file under the program's name, which has no
        ' assembly version to read.
        File.WriteAllText(Path.Combine(dir, "Updates", "ZalvaRex Service.exe"), "not a program")
        Dim frm As PriveVio.FrmMain = FormFor(dir)
        Assert.Equal("0x1", frm.tpJustCheckForUpdates(dir & "\ZalvaRexServiceUpdater.exe"))
        Assert.Equal("Error Checking", frm.tpJustCheckForUpdates(dir & "\NoUpdater.exe"))
        ' With the unreadable update, the status check stays on the checking header rather than
        ' choosing either result.
        frm.tpGetCurrentStatus()
        Assert.Equal("Checking for ZalvaRex Service Updates...", GetControl(frm, "lblUpdateHeader").Text)
    End Sub

    ' The tests' own folder (xunit runs a shadow copy), where the built programs lie.
    Friend Shared ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(PriveVioTests).Assembly.CodeBase).LocalPath)

    Friend Shared Function GetControl(frm As Object, name As String) As Control
        ' A misspelled name makes GetProperty return Nothing, and GetValue on it then throws
        ' NullReferenceException.
        Return DirectCast(frm.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm), Control)
    End Function

    Private Shared Function FormFor(dir As String) As PriveVio.FrmMain
        Dim frm As New PriveVio.FrmMain()
        GetType(PriveVio.FrmMain).GetField("tpAppsDir", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, dir)
        Return frm
    End Function

    ' A temp folder as the service is installed: its program, the updater, and the update folder
    ' (with a newer program when a version is given).
    Friend Shared Function ServiceFolder(installed As Version, update As Version) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ZalvaRexService" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "Updates"))
        Dim bin As String = PriveVioTests.Bin
        ' The updater and its config are copied from the tests' build folder, so each folder runs
        ' the built updater.
        For Each f As String In {"ZalvaRexServiceUpdater.exe", "ZalvaRexServiceUpdater.exe.config"}
            File.Copy(Path.Combine(bin, f), Path.Combine(dir, f))
        Next
        MakeProgram(dir, installed)
        ' The installed program always goes in the folder itself; a second one goes into Updates
        ' only when a version is given.
        If update IsNot Nothing Then MakeProgram(Path.Combine(dir, "Updates"), update)
        Return dir
    End Function

    Friend Shared Sub MakeProgram(dir As String, version As Version)
        ' The empty dynamic assembly carries only the given version; giving the module the same
        ' file name as the assembly writes a single file into dir under the service program's
        ' name.
        Dim name As New AssemblyName("ZalvaRex Service") With {.Version = version}
        Dim ab As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(name, AssemblyBuilderAccess.Save, dir)
        ab.DefineDynamicModule("ZalvaRex Service", "ZalvaRex Service.exe")
        ab.Save("ZalvaRex Service.exe")
    End Sub

    ' Registers the program under "ZalvaRex Service" in a fresh state folder of the service-manager
    ' stand-in and marks it Running with a live process standing for the service.
    Friend Shared Function RunningService(program As String) As Process
        Dim state As String = Path.Combine(Path.GetTempPath(), "ServiceState" & Guid.NewGuid().ToString("N"))
        ' Setting the variable on this process lets code here, and any child process started
        ' later, see the fresh folder.
        Environment.SetEnvironmentVariable("SERVICEPROCESS_STATE", state)
        Dim folder As String = Path.Combine(state, "ZalvaRex Service")
        Directory.CreateDirectory(Path.Combine(folder, "commands"))
        File.WriteAllText(Path.Combine(folder, "program"), program)
        ' sleep 60 gives a live process id for the status line, e.g. "Running 4321"; the process
        ' ends by itself after 60 seconds.
        Dim p As Process = Process.Start("sleep", "60")
        File.WriteAllText(Path.Combine(folder, "status"), "Running " & p.Id)
        Return p
    End Function
End Class
