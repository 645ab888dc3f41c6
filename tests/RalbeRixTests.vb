Imports System.IO
Imports Xunit

Public Class RalbeRixTests

    ' ralbeRix's connection check hands the service a command file that tpService's command watcher takes:
    ' named "Command" & a numeric ID & ".txt", a tab-separated line with the action first.
    <Fact>
    Public Sub ConnectionCheckWritesCommandFileForService()
        ' The check runs under a fresh root holding the service's Command and Response folders and
        ' the Connection folder, with the service flag set.
        Dim root As String = Path.Combine(Path.GetTempPath(), "RalbeRixCmd" & Guid.NewGuid().ToString("N"))
        Dim cmdDir As String = Path.Combine(root, "Bririnia", "Service", "Command")
        Directory.CreateDirectory(cmdDir)
        Directory.CreateDirectory(Path.Combine(root, "Bririnia", "Service", "Response"))
        Directory.CreateDirectory(Path.Combine(root, "Bririnia", "Connection"))
        ralbeRix.tpClockMod.tpService_F = True
        ralbeRix.tpClockMod.tpSysInfo.ServicePath = root
        ralbeRix.tpClockMod.tpSysInfo.NetCommandPath = cmdDir
        ralbeRix.tpClockMod.tpSysInfo.NetResponsePath = Path.Combine(root, "Bririnia", "Service", "Response")

        ralbeRix.tpClockMod.tpCheckNetConnection()

        Dim files() As String = Directory.GetFiles(cmdDir)
        Assert.Single(files)
        ' The ID is what remains after removing "Command" and ".txt", so "Command5.txt" gives "5".
        Dim fileID As String = Path.GetFileName(files(0)).Replace("Command", "").Replace(".txt", "")
        Assert.True(IsNumeric(fileID))
        ' Other lines may surround it; the first line holding a tab is split into the action and,
        ' second, the address 0.0.0.0.
        Dim parts() As String = Array.Find(File.ReadAllLines(files(0)), Function(l) l.Contains(vbTab)).Split(CChar(vbTab))
        Assert.Equal("CONNECTION CHECK", UCase(parts(0)))
        Assert.Equal("0.0.0.0", parts(1))
        ' The root is deleted only when every assertion has passed.
        Directory.Delete(root, True)
    End Sub
End Class
