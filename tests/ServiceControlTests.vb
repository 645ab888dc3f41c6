Imports System.IO
Imports Xunit

' tpServiceControl ends its process on start (End), so each job runs the program itself, with the user's and
' the machine's registry (Mono keeps them under HOME and MONO_REGISTRY_PATH) in a temp folder.
Public Class ServiceControlTests

    ''' <summary>
    ''' The key path is lower case with forward slashes, the form Mono's registry folders take; the
    ''' same path serves both the user's and the machine's tree.
    ''' </summary>
    Private Const TA As String = "software/zalvarex corporation/time and attendance iv"

    <Fact>
    Public Sub StartCopiesUserSettingsToMachineAndStartsStoppedService()
        Dim root As String = NewRoot()
        UserValues(root, "remote", "Remote", "False")
        ' A value named "0" under datapath is expected back as DataPath on the machine, so names
        ' change as well as places.
        UserValues(root, "datapath", "0", "/srv/ta/data")
        UserValues(root, "lanrilin", "ServicePath", "/srv/ta/service")
        UserValues(root, "", "Service Auto Collect", "True")
        UserValues(root, "cloud", "CloudPath", "/srv/ta/cloud", "ManagementCloudEnabled", "True")
        PriveVioTests.MakeProgram(root, New Version(1, 0))
        ' The registered service's process is killed at once, so the service exists but is not
        ' running when the control program starts it.
        PriveVioTests.RunningService(Path.Combine(root, "ZalvaRex Service.exe")).Kill()
        RunServiceControl(root)
        Dim machine As Dictionary(Of String, String) = MachineValues(root)
        Assert.Equal("/srv/ta/data", machine("DataPath"))
        Assert.Equal("/srv/ta/service", machine("ServicePath"))
        Assert.Equal("False", machine("Remote"))
        Assert.Equal("/srv/ta/cloud", machine("CloudPath"))
        Assert.Equal("True", machine("ManagementCloudEnabled"))
        Assert.Equal("True", machine("Service Auto Collect"))
        ' The control program inherited SERVICEPROCESS_STATE from this process, so its status
        ' change lands in the same state folder.
        Dim status As String = File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("SERVICEPROCESS_STATE"), "ZalvaRex Service", "status"))
        Assert.StartsWith("StartPending ", status)
    End Sub

    <Fact>
    Public Sub RemoteStartCopiesCloudPathAndStopsRunningService()
        Dim root As String = NewRoot()
        ' With Remote set to True, CloudPath is what must become the machine's DataPath.
        UserValues(root, "remote", "Remote", "True", "Location", "Branch 2")
        UserValues(root, "cloud", "CloudPath", "/srv/ta/cloud")
        Dim service As Process = PriveVioTests.RunningService(Path.Combine(root, "ZalvaRex Service.exe"))
        RunServiceControl(root)
        ' No thread answers the queued command here, so the process is killed once the control
        ' program has ended; Single fails if more than one command was queued.
        service.Kill()
        Dim machine As Dictionary(Of String, String) = MachineValues(root)
        Assert.Equal("/srv/ta/cloud", machine("DataPath"))
        Assert.Equal("True", machine("Remote"))
        Assert.Equal("Branch 2", machine("Location"))
        Dim queue As String = Path.Combine(Environment.GetEnvironmentVariable("SERVICEPROCESS_STATE"), "ZalvaRex Service", "commands")
        Assert.Equal("stop", File.ReadAllText(Directory.GetFiles(queue, "*.cmd").Single()))
    End Sub

    <Fact>
    Public Sub DriveWithoutNetworkConnectionIsLocal()
        Assert.True(New tpServiceControl.FrmMain().IsDriveLocal("Z:\Data\TA"))
    End Sub

    Private Shared Function NewRoot() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "ServiceControl" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        Return root
    End Function

    ' Writes values (name, value, ...) into the user's key TA/<key> as Mono's registry keeps them.
    Private Shared Sub UserValues(root As String, key As String, ParamArray nameValues() As String)
        ' With an empty key Path.Combine adds nothing, so the values land on the TA key itself;
        ' names and values go in unescaped and must hold no XML markup.
        Dim dir As String = Path.Combine(root, ".mono/registry/CurrentUser", TA, key)
        Directory.CreateDirectory(dir)
        Dim xml As String = "<values>"
        ' Arguments come in name, value pairs; an odd count makes the last name reach past the
        ' array and throw.
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            xml &= "<value name=""" & nameValues(i) & """ type=""string"">" & nameValues(i + 1) & "</value>"
        Next
        File.WriteAllText(Path.Combine(dir, "values.xml"), xml & "</values>")
    End Sub

    Private Shared Function MachineValues(root As String) As Dictionary(Of String, String)
        Dim doc As New Xml.XmlDocument()
        doc.Load(Path.Combine(root, "machine/LocalMachine", TA, "values.xml"))
        Dim values As New Dictionary(Of String, String)
        ' A name written twice keeps its later value.
        For Each v As Xml.XmlElement In doc.DocumentElement.ChildNodes
            values(v.GetAttribute("name")) = v.InnerText
        Next
        Return values
    End Function

    Private Shared Sub RunServiceControl(root As String)
        Dim bin As String = PriveVioTests.Bin
        ' The program path is quoted because it contains spaces; UseShellExecute must be False for
        ' EnvironmentVariables to apply to the child.
        Dim si As New ProcessStartInfo("mono", """" & Path.Combine(bin, "ZalvaRex Service Control.exe") & """") With {.UseShellExecute = False}
        si.EnvironmentVariables("HOME") = root
        si.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(root, "machine")
        Dim p As Process = Process.Start(si)
        Dim ended As Boolean = p.WaitForExit(60000)
        ' A process still running after 60 seconds is killed before the assertion fails, so it
        ' does not outlive the test.
        If Not ended Then p.Kill()
        Assert.True(ended)
    End Sub
End Class
