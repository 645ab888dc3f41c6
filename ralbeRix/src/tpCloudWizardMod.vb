' Finds, records and applies the folder used for cloud data exchange, keeping it in the current
' user's registry and in the module-level tpCloudPath record. CloudWizard first asks GetCloudPath
' for a saved path; without one it finds the Dropbox root, searches it for the ZalvaRex.Cloud
' marker, and otherwise falls back to dialogs, ending the application on cancel. Once Root is set,
' GetProductCloudPaths derives every product folder from it through four helpers that walk up to
' the Dropbox folder. The registry helpers create their key first, then read or write one value
' each.
Imports Microsoft.Win32

Module tpCloudWizardMod

    ''' <summary>
    ''' Returns True once a cloud path is in place; every exit that does not return True ends the
    ''' process with End, so a caller never receives False.
    ''' </summary>
    Public Function CloudWizard() As Boolean
        Dim Q As Integer = 7
        Dim Status As Boolean = True

        'If Path is found then we are done.
        If GetCloudPath() = "" Then
            Q = 6

            If Q = 6 Then
                Dim CloudRoot As String
                Dim CloudRootFound As Boolean

                CloudRoot = ""
                CloudRootFound = False

                Dim CloudType As String
                CloudType = ""

                ' When Finddropboxfolder fails, CloudRoot stays empty and the branch further down
                ' shows the checklist and the locate dialog instead.
                If Finddropboxfolder(CloudRoot) = True Then
                    CloudRootFound = True
                    CloudType = "Dropbox"
                End If

                If CloudRootFound = True Then
                    Dim CloudRootPath As String
                    CloudRootPath = ""

                    ' Depth-first search of the whole Dropbox tree for the ZalvaRex.Cloud marker
                    ' file. Returns "" when no folder holds it.
                    CloudRootPath = LocateZalvaRexCloudFile(CloudRoot)

                    If CloudRootPath <> "" Then
                        tpCloudPath.Root = CloudRootPath
                        ' Saving the found folder as CloudPath lets the next GetCloudPath call
                        ' return it without another tree search.
                        tpSetZalvaRexCloudPath(tpCloudPath.Root)

                        ' Must come after the Root assignment, because GetProductCloudPaths builds
                        ' everything from tpCloudPath.Root.
                        GetProductCloudPaths()

                        ' Remote installs get only the paths; the tblSystem flag, CloudConnection
                        ' and ManagementCloudEnabled are left as they were.
                        If tpSysInfo.Remote = False Then
                            Dim Tbl As ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter = New ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter
                            Tbl.SetEnableCloudConnection(True)
                            tpSysInfo.CloudConnection = True
                            tpSetManagmentCloudEnabled(True)
                        End If

                        Return True
                    Else

                        ' Dropbox exists but holds no marker: a local install is offered
                        ' DiaCloudDetected, a remote one DiaCloudLocate, both given the Dropbox
                        ' root.
                        If tpSysInfo.Remote = False Then
                            Dim CloudServiceDetected As New DiaCloudDetected(CloudRoot)

                            CloudServiceDetected.ShowDialog()
                            If CloudServiceDetected.DialogResult = DialogResult.OK Then

                                ' Builds from whatever tpCloudPath.Root holds once the dialog has
                                ' closed.
                                GetProductCloudPaths()

                                If tpSysInfo.Remote = False Then
                                    Dim Tbl As ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter = New ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter

                                    Tbl.SetEnableCloudConnection(True)
                                    tpSysInfo.CloudConnection = True
                                    tpSetManagmentCloudEnabled(True)
                                End If

                                Return True

                            Else
                                End                                                   'quit
                            End If
                        Else
                            ' An OK here only rebuilds the paths; no cloud-connection flag is
                            ' written for a remote install.
                            Dim CloudLocate As New DiaCloudLocate(CloudRoot)

                            CloudLocate.ShowDialog()
                            If CloudLocate.DialogResult = DialogResult.OK Then

                                GetProductCloudPaths()
                                Return True

                            Else
                                End                                                   'quit
                            End If

                        End If
                    End If
                Else
                    ' No Dropbox folder was found, so DiaCloudLocate is given an empty CloudRoot;
                    ' the checklist dialog's result is not consulted.
                    Dim ChkList As New DiaCloudCheckList

                    ChkList.ShowDialog()

                    Dim CloudLocate As New DiaCloudLocate(CloudRoot)

                    CloudLocate.ShowDialog()
                    If CloudLocate.DialogResult = DialogResult.OK Then

                        GetProductCloudPaths()

                        If tpSysInfo.Remote = False Then
                            Dim Tbl As ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter = New ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter

                            Tbl.SetEnableCloudConnection(True)
                            tpSysInfo.CloudConnection = True
                            tpSetManagmentCloudEnabled(True)
                        End If

                        Return True

                    Else
                        ' Cancelling at this point removes the remote registry entry before the
                        ' application ends.
                        TPRegistryMod.DeleteRemoteRegistryEntry()
                        End                                                 'quit
                    End If
                End If
            End If
        ElseIf tpSysInfo.Remote = False Then

            ' A saved path exists, so no search runs and a non-remote install only turns the cloud
            ' connection on.
            Dim Tbl As ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter = New ralbeRix.alvovexDataTableAdapters.tblSystemTableAdapter
            Tbl.SetEnableCloudConnection(True)
            tpSysInfo.CloudConnection = True
            tpSetManagmentCloudEnabled(True)
        End If

        Return Status

    End Function

    ''' <summary>
    ''' Builds every product path from tpCloudPath.Root, creating Root if needed. Returns False
    ''' without touching the paths when Root cannot be created. Example: Root "D:\Dropbox\Clock"
    ''' gives TapPath "D:\Dropbox\Clock\ZalvaRex_Tap".
    ''' </summary>
    Public Function GetProductCloudPaths() As Boolean

        Dim Status As Boolean = False
        Dim CloudRoot As String

        CloudRoot = tpCloudPath.Root

        ' An empty Root makes Exists False and CreateDirectory throw, so the method returns False
        ' with no path set.
        If System.IO.Directory.Exists(CloudRoot) = False Then
            Try
                System.IO.Directory.CreateDirectory(CloudRoot)
            Catch
                Return False
            End Try
        End If


        ' These helpers also create their Dropbox\Apps folders, and each returns CloudRoot itself
        ' when it is not inside a folder named exactly Dropbox.
        tpCloudPath.iPhonePath = GetiPhonePath(CloudRoot)
        tpCloudPath.iXPhonePath = GetiXPhonePath(CloudRoot)
        tpCloudPath.aPhonePath = GetaPhonePath(CloudRoot)
        tpCloudPath.aXPhonePath = GetaXPhonePath(CloudRoot)

        tpCloudPath.TapPath = System.IO.Path.Combine(CloudRoot, "ZalvaRex_Tap")

        tpCloudPath.ExtremePath = System.IO.Path.Combine(CloudRoot, "ZalvaRex_Extreme")
        tpCloudPath.PCPath = System.IO.Path.Combine(CloudRoot, "ZalvaRex_PC")
        tpCloudPath.BririniaPath = System.IO.Path.Combine(CloudRoot, "ZalvaRex_Bririnia")

        Return True

    End Function

    ''' <summary>
    ''' Walks up from P to the nearest folder named exactly "Dropbox". Example: "D:\Dropbox\Clock"
    ''' gives "D:\Dropbox\Apps\ZalvaRex_iOS".
    ''' </summary>
    Public Function GetiPhonePath(ByVal P As String) As String
        Dim Root As String = P
        Dim Folder As String = P

        ' Contains is case-sensitive, so a path spelling dropbox in lower case comes back
        ' unchanged.
        If (P.Contains("Dropbox")) Then

            ' GetDirectoryName returns Nothing past the drive root, which ends the walk. Example:
            ' "D:\MyDropbox\Clock" contains the text but no folder named exactly Dropbox, so the
            ' walk reaches "D:\", then Nothing, and P is returned.
            Do While Folder IsNot Nothing AndAlso System.IO.Path.GetFileName(Folder) <> "Dropbox"
                Folder = System.IO.Path.GetDirectoryName(Folder)
            Loop
            If Folder Is Nothing Then
                Return P
            End If

            ' Each level is created only when missing, so repeated calls reuse the same folders.
            Folder = System.IO.Path.Combine(Folder, "Apps")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            Folder = System.IO.Path.Combine(Folder, "ZalvaRex_iOS")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            Return Folder
        Else
            Return P
        End If
    End Function

    ''' <summary>
    ''' Same walk as GetiPhonePath, but nested two levels deep: Apps\ZalvaRex_Android\ZalvaRex_aPhone.
    ''' </summary>
    Public Function GetaPhonePath(ByVal P As String) As String
        Dim Root As String = P
        Dim Folder As String = P

        If (P.Contains("Dropbox")) Then

            ' Example: "D:\Dropbox\Clock" gives
            ' "D:\Dropbox\Apps\ZalvaRex_Android\ZalvaRex_aPhone", creating each missing level on
            ' the way.
            Do While Folder IsNot Nothing AndAlso System.IO.Path.GetFileName(Folder) <> "Dropbox"
                Folder = System.IO.Path.GetDirectoryName(Folder)
            Loop
            If Folder Is Nothing Then
                Return P
            End If

            Folder = System.IO.Path.Combine(Folder, "Apps")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            Folder = System.IO.Path.Combine(Folder, "ZalvaRex_Android")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If


            Folder = System.IO.Path.Combine(Folder, "ZalvaRex_aPhone")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            Return Folder
        Else
            Return P
        End If
    End Function


    ''' <summary>
    ''' Same walk as GetiPhonePath, ending in Apps\EvveTo-Android.
    ''' </summary>
    Public Function GetaXPhonePath(ByVal P As String) As String
        Dim Root As String = P
        Dim Folder As String = P

        If (P.Contains("Dropbox")) Then

            Do While Folder IsNot Nothing AndAlso System.IO.Path.GetFileName(Folder) <> "Dropbox"
                Folder = System.IO.Path.GetDirectoryName(Folder)
            Loop
            If Folder Is Nothing Then
                Return P
            End If

            Folder = System.IO.Path.Combine(Folder, "Apps")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            ' Example: "D:\Dropbox\Clock" gives "D:\Dropbox\Apps\EvveTo-Android".
            Folder = System.IO.Path.Combine(Folder, "EvveTo-Android")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            Return Folder
        Else
            Return P
        End If
    End Function

    ''' <summary>
    ''' Same walk as GetiPhonePath, ending in Apps\EvveTo-iPhone.
    ''' </summary>
    Public Function GetiXPhonePath(ByVal P As String) As String
        Dim Root As String = P
        Dim Folder As String = P

        If (P.Contains("Dropbox")) Then

            Do While Folder IsNot Nothing AndAlso System.IO.Path.GetFileName(Folder) <> "Dropbox"
                Folder = System.IO.Path.GetDirectoryName(Folder)
            Loop
            If Folder Is Nothing Then
                Return P
            End If

            Folder = System.IO.Path.Combine(Folder, "Apps")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            ' Example: "D:\Dropbox\Clock" gives "D:\Dropbox\Apps\EvveTo-iPhone".
            Folder = System.IO.Path.Combine(Folder, "EvveTo-iPhone")
            If Not System.IO.Directory.Exists(Folder) Then
                System.IO.Directory.CreateDirectory(Folder)
            End If

            Return Folder
        Else
            Return P
        End If
    End Function

    ''' <summary>
    ''' Returns the saved CloudPath, or "" when none is saved, and rebuilds the product paths while
    ''' the saved folder still exists. A saved folder that has vanished brings up DiaCloudPathLocate
    ''' starting at C:\, and cancelling it ends the application.
    ''' </summary>
    Public Function GetCloudPath() As String
        Dim CloudKey As String = "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\"
        Dim CloudRegValue As String

        Dim objCloudKey As RegistryKey

        ' Clearing Root first makes a missing or empty registry value yield "" rather than a
        ' leftover Root.
        tpCloudPath.Root = ""
        ' CreateRegistryPathKeys makes sure the Cloud key exists before it is opened for writing.
        If CreateRegistryPathKeys(CloudKey, "CurrentUser") = True Then
            objCloudKey = Registry.CurrentUser.OpenSubKey(CloudKey, True)
            If objCloudKey IsNot Nothing Then
                CloudRegValue = "CloudPath"
                tpCloudPath.Root = CType(objCloudKey.GetValue(CloudRegValue, ""), String)
            End If

            objCloudKey.Close()
        End If

        If tpCloudPath.Root = "" Then
            Return ""
        Else
            '1.3.10.26
            'If cloud path from registry exists return that
            If System.IO.Directory.Exists(tpCloudPath.Root) = True Then
                GetProductCloudPaths()
                Return tpCloudPath.Root
            Else    'If it doesn't exist then locate it.
                MsgBox("The location of your cloud folder " & vbCrLf & vbCrLf & tpCloudPath.Root & vbCrLf & vbCrLf & "could not be found.", MsgBoxStyle.Exclamation)
                Dim CloudLoc As New DiaCloudPathLocate("C:\")
                CloudLoc.ShowDialog()
                If CloudLoc.DialogResult = DialogResult.Cancel Then
                    End
                Else
                    Return tpCloudPath.Root         'path returned from the dialog box.
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Reads the second line of Dropbox\host.db under the user's roaming application data, decodes
    ''' it from Base64 as ASCII and puts the text in D as the Dropbox root. Any failure, such as a
    ''' missing file, fewer than two lines or bad Base64, is swallowed: D keeps its old value and
    ''' False is returned.
    ''' </summary>
    Public Function Finddropboxfolder(ByRef D As String) As Boolean
        Dim status As Boolean = False

        Try
            Dim bytes() As Byte
            Dim Path As String

            Path = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Dropbox\\host.db")

            Dim readText() As String = System.IO.File.ReadAllLines(Path)

            bytes = Convert.FromBase64String(readText(1))

            D = System.Text.Encoding.ASCII.GetString(bytes)

            status = True
        Catch
        End Try

        Return status

    End Function

    ''' <summary>
    ''' Reads UserFolder from the current user's SkyDrive key. A missing key makes OpenSubKey yield
    ''' Nothing, GetValue then throws, and the catch sets D to "" with False; a key lacking the
    ''' value gives "" with True.
    ''' </summary>
    Public Function FindSkyDriveFolder(ByRef D As String) As Boolean
        Dim status As Boolean = False

        Try
            Dim CloudKey As String = "Software\Microsoft\SkyDrive\"

            Dim objCloudKey As RegistryKey
            objCloudKey = Registry.CurrentUser.OpenSubKey(CloudKey, True)

            D = CType(objCloudKey.GetValue("UserFolder", ""), String)
            objCloudKey.Close()
            status = True

        Catch
            D = ""
        End Try

        Return status
    End Function

    ''' <summary>
    ''' Returns the first folder, in depth-first order, that directly contains ZalvaRex.Cloud. D is
    ''' reused for each subfolder's result.
    ''' </summary>
    Public Function LocateZalvaRexCloudFile(ByVal D As String) As String
        Dim File As String
        Dim Status As String = ""
        Dim SubFolder() As String
        Dim X As Integer

        File = ""
        File = System.IO.Path.Combine(D, "ZalvaRex.Cloud")
        If System.IO.File.Exists(File) Then
            Return D
        Else
            Try
                ' A folder that refuses listing or raises an I/O error yields "" for that branch
                ' only, so the caller moves on to the next sibling.
                SubFolder = System.IO.Directory.GetDirectories(D)
            Catch ex As UnauthorizedAccessException
                Return Status
            Catch ex As System.IO.IOException
                Return Status
            End Try

            ' An empty SubFolder array has upper bound -1, so the loop body never runs and ""
            ' comes back.
            For X = 0 To SubFolder.GetUpperBound(0)
                D = LocateZalvaRexCloudFile(SubFolder(X))
                If D <> "" Then
                    Return D
                End If
            Next
        End If

        Return Status

    End Function


    ''' <summary>
    ''' Writes ManagementCloudEnabled under the same Cloud key that holds CloudPath; SetValue stores
    ''' a Boolean as the text "True" or "False".
    ''' </summary>
    Public Sub tpSetManagmentCloudEnabled(ByVal V As Boolean)

        Dim CloudKey As String = "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\"
        Dim objCloudKey As RegistryKey
        CreateRegistryPathKeys(CloudKey, "CurrentUser")

        objCloudKey = Registry.CurrentUser.OpenSubKey(CloudKey, True)

        objCloudKey.SetValue("ManagementCloudEnabled", V)
        objCloudKey.Close()

    End Sub

    ''' <summary>
    ''' Reads Service Auto Collect from the application key in the hive named by RegType; any
    ''' RegType other than "LocalMachine" reads the current user's hive. The LocalMachine key is
    ''' opened read-only, the current user's key writable.
    ''' </summary>
    Public Function tpGetServiceAutoCloudCollect(ByVal RegType As String) As Boolean

        Dim AppKey As String = "Software\ZalvaRex Corporation\Time and Attendance IV\"
        Dim objAppKey As RegistryKey

        Select Case RegType
            Case "CurrentUser"
                objAppKey = Registry.CurrentUser.OpenSubKey(AppKey, True)
            Case "LocalMachine"
                objAppKey = Registry.LocalMachine.OpenSubKey(AppKey, False)
            Case Else
                objAppKey = Registry.CurrentUser.OpenSubKey(AppKey, True)
        End Select

        ' Nothing returned from a Boolean function becomes False, so a missing key reads the same
        ' as an unset value.
        If IsNothing(objAppKey) = True Then
            Return Nothing
        Else
            ' CType turns the text "True" or "False" written by tpSetServiceAutoCloudCollect back
            ' into a Boolean.
            Dim Result As Boolean = CType(objAppKey.GetValue("Service Auto Collect", False), Boolean)
            objAppKey.Close()
            Return Result
        End If

    End Function

    ''' <summary>
    ''' Writes where tpGetServiceAutoCloudCollect, tpServiceControl and the service read it, creating the key first if needed.
    ''' </summary>
    Public Sub tpSetServiceAutoCloudCollect(ByVal V As Boolean)

        Dim AppKey As String = "Software\ZalvaRex Corporation\Time and Attendance IV\"
        Dim objAppKey As RegistryKey
        CreateRegistryPathKeys(AppKey, "CurrentUser")

        objAppKey = Registry.CurrentUser.OpenSubKey(AppKey, True)

        objAppKey.SetValue("Service Auto Collect", V)
        objAppKey.Close()

    End Sub

    ''' <summary>
    ''' Stores V as CloudPath, the value GetCloudPath reads next time; an empty V makes GetCloudPath
    ''' treat the path as unset.
    ''' </summary>
    Public Sub tpSetZalvaRexCloudPath(ByVal V As String)

        Dim CloudKey As String = "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\"
        Dim objCloudKey As RegistryKey
        CreateRegistryPathKeys(CloudKey, "CurrentUser")

        objCloudKey = Registry.CurrentUser.OpenSubKey(CloudKey, True)

        objCloudKey.SetValue("CloudPath", V)
        objCloudKey.Close()

    End Sub

End Module
