' Stand-in for the service's setup program "ZalvaRex Service Setup.exe", which ralbeRix runs from
' "<its folder>\ZalvaRex Service Installation\" with no arguments. It registers the service's
' program with the service-manager stand-in (stubs/ServiceProcess, state folder
' $SERVICEPROCESS_STATE) under the service name "ZalvaRex Service": the program named by the
' first argument, else "ZalvaRex Service.exe" beside this setup program. Exit code 1 when the
' program is not there.
Imports System.IO

Module ServiceSetup

    Function Main(ByVal args() As String) As Integer
        ' Started as "<folder>\ZalvaRex Service Setup.exe", Mono keeps the backslash in the file name.
        Dim program As String = If(args.Length > 0, args(0), Reflection.Assembly.GetExecutingAssembly().Location & "\..\ZalvaRex Service.exe")
        program = Path.GetFullPath(program.Replace("\"c, Path.DirectorySeparatorChar))
        If Not File.Exists(program) Then
            Console.Error.WriteLine("Service program not found: " & program)
            Return 1
        End If
        Dim dir As String = System.ServiceProcess.ServiceStore.Folder("ZalvaRex Service")
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "program"), program)
        Console.WriteLine("ZalvaRex Service installed: " & program)
        Return 0
    End Function
End Module
