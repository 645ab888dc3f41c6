' Stand-in for the update programs "ZalvaRexServiceUpdater.exe" (run by PriveVio beside the service's
' program) and "tpUpdateChecker.exe" (run by ralbeRix from the folder above its own). Both builds
' read two appSettings from their .exe.config:
'   Program      the installed program, a file name looked for beside the updater or below it
'   UpdateFolder the local update folder holding the newer copy under the same file name
'                (relative to the updater's folder; "Updates" when not set)
' An update is available when the update folder's copy has a higher assembly version than the
' installed program (or the program is not installed).
'   /justcheck  exit 0 = update available, &HE0000011 = current (Linux keeps the low byte: 17)
'   /checknow   copies the newer program in (exit 0), else exits &HE0000011 as current
'   (none)      as /checknow
Imports System.Configuration
Imports System.IO
Imports System.Reflection

Module Updater

    Const Current As Integer = &HE0000011

    Function Main(ByVal args() As String) As Integer
        ' Started as "<folder>\ZalvaRexServiceUpdater.exe", Mono keeps the backslash in the file name.
        Dim here As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar))
        Dim name As String = ConfigurationManager.AppSettings("Program")
        Dim updates As String = Path.Combine(here, If(ConfigurationManager.AppSettings("UpdateFolder"), "Updates"))
        Dim found() As String = Array.FindAll(Directory.GetFiles(here, name, SearchOption.AllDirectories), Function(f) Not f.StartsWith(updates))
        Dim installed As String = If(found.Length > 0, found(0), Path.Combine(here, name))
        Dim newer As String = Path.Combine(updates, name)
        If Not File.Exists(newer) OrElse (File.Exists(installed) AndAlso VersionOf(newer) <= VersionOf(installed)) Then
            Console.WriteLine(name & " is up to date.")
            Return Current
        End If
        If args.Length > 0 AndAlso args(0).ToLower() = "/justcheck" Then
            Console.WriteLine("Update found for " & name & ": " & VersionOf(newer).ToString())
            Return 0
        End If
        File.Copy(newer, installed, True)
        Console.WriteLine(name & " updated to " & VersionOf(newer).ToString())
        Return 0
    End Function

    Private Function VersionOf(ByVal file As String) As Version
        Return AssemblyName.GetAssemblyName(file).Version
    End Function
End Module
