' Keeps the program's per-user settings under one fixed key in the current user's registry and
' loads them into shared state. TPGetRegistryEntries builds that key path with
' CreateRegistryPathKeys and fills the module-wide TPDataPath through TPGetDataPath, ending the
' program if either step fails. The other routines read or write single values beside it: the
' remote flag, the view and the list of data paths. GetRemoteStatus reads TPDataPath, so it must
' run after that load. WNetGetConnection turns a mapped drive letter into its network name, both
' to record the data path's UNC form and to tell local drives from mapped ones.
Option Strict Off
Option Explicit On

Imports System.ServiceProcess
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32


Module TPRegistryMod

    ''' <summary>
    ''' Public module field, so any code can read it; it is filled by TPGetDataPath and written back
    ''' by TPUpdateDataPathRegistry.
    ''' </summary>
    Public TPDataPath As TPDataPath_Rec
    Public colUpperBoundVisibleDGVTrans As Integer

    ''' <summary>
    ''' Root through Root9 mirror the registry values named "0" to "9" under the DataPath key;
    ''' TPGetDataPath derives Drive, UNC and Database from Root, and they are not stored.
    ''' </summary>
    Public Structure TPDataPath_Rec
        Dim Drive As String
        Dim Root As String
        Dim UNC As String
        Dim Database As String
        Dim Root1 As String
        Dim Root2 As String
        Dim Root3 As String
        Dim Root4 As String
        Dim Root5 As String
        Dim Root6 As String
        Dim Root7 As String
        Dim Root8 As String
        Dim Root9 As String
        Dim currentPayPeriod As Boolean
    End Structure

    ''' <summary>
    ''' Declared with the ANSI entry point; as a Declare ByVal String, lpszRemoteName is passed as a
    ''' buffer the call writes into, and cbRemoteName gives its size in characters.
    ''' </summary>
    Public Declare Function WNetGetConnection Lib "mpr.dll" Alias "WNetGetConnectionA" ( _
        ByVal lpszLocalName As String, _
        ByVal lpszRemoteName As String, _
        ByRef cbRemoteName As Integer) As Integer

    ''' <summary>
    ''' Either step failing ends the whole process with End after the message.
    ''' </summary>
    Public Sub TPGetRegistryEntries()

        Const tpPath As String = "Software\ZalvaRex Corporation\Time and Attendance IV"


        ' The CurrentUser branch of CreateRegistryPathKeys returns True whenever it finishes, so a
        ' registry failure there arrives as an exception rather than as this False.
        If CreateRegistryPathKeys(tpPath, "CurrentUser") = False Then
            MsgBox("Error creating 'CurrentUser' Registry keys.   Check the registry permissions for this login.", MsgBoxStyle.Critical)
            End
        End If

        Dim bOK As Boolean
        bOK = TPGetDataPath()
        If Not bOK Then
            MsgBox("Error creating or retrieving datapath from 'CurrentUser' Registry keys.   Check the registry permissions for this login.", MsgBoxStyle.Critical)
            End
        End If

    End Sub

    ''' <summary>
    ''' Creates each missing key along RegPath, one level at a time, in the hive named by RegType;
    ''' any RegType other than "CurrentUser" or "LocalMachine" returns False. Example:
    ''' "Software\A\B\" splits into Software, A, B and an empty piece; Software is taken as
    ''' existing, then Software\A and Software\A\B are each opened and, when absent, created under
    ''' their parent.
    ''' </summary>
    Public Function CreateRegistryPathKeys(ByVal RegPath As String, ByVal RegType As String) As Boolean
        Dim tpSubKey As String
        Dim tpParentKey As String
        Dim i As Integer
        Dim R As Microsoft.Win32.RegistryKey

        CreateRegistryPathKeys = False

        ' In both branches this handle to the current user's root is closed at the first level
        ' below Software.
        R = Registry.CurrentUser.OpenSubKey("", True)
        Select Case RegType
            Case "CurrentUser"
                Dim sRegPath() As String = RegPath.Split("\")
                tpSubKey = ""
                tpParentKey = ""
                For i = 0 To sRegPath.GetUpperBound(0)
                    ' Skips the empty piece left by a trailing or doubled backslash.
                    If sRegPath(i) = "" Then Continue For
                    tpSubKey = tpSubKey & sRegPath(i)
                    ' The top Software segment is neither opened nor created; only deeper levels
                    ' are.
                    If tpSubKey <> "Software" Then
                        If R IsNot Nothing Then R.Close()
                        R = Registry.CurrentUser.OpenSubKey(tpSubKey, True)
                        If R Is Nothing Then
                            ' On a missing level R becomes the parent key, which stays open until
                            ' the next level or the final Close.
                            R = Registry.CurrentUser.OpenSubKey(tpParentKey, True)
                            R.CreateSubKey(sRegPath(i)).Close()
                        End If
                    End If
                    ' tpParentKey trails one level behind, so the create above gets the right
                    ' parent.
                    tpParentKey = tpSubKey
                    tpSubKey = tpSubKey & "\"
                Next i
                R.Close()
                Return True
            Case "LocalMachine"

                ' Unlike the CurrentUser branch, any exception here, such as no write access to
                ' the machine hive, makes the function return False.
                Try
                    Dim sRegPath() As String = RegPath.Split("\")
                    tpSubKey = ""
                    tpParentKey = ""
                    For i = 0 To sRegPath.GetUpperBound(0)
                        If sRegPath(i) = "" Then Continue For
                        tpSubKey = tpSubKey & sRegPath(i)
                        If tpSubKey <> "Software" Then
                            If R IsNot Nothing Then R.Close()
                            R = Registry.LocalMachine.OpenSubKey(tpSubKey, True)
                            If R Is Nothing Then
                                R = Registry.LocalMachine.OpenSubKey(tpParentKey, True)
                                R.CreateSubKey(sRegPath(i)).Close()
                            End If
                        End If
                        tpParentKey = tpSubKey
                        tpSubKey = tpSubKey & "\"
                    Next i
                    R.Close()
                    CreateRegistryPathKeys = True
                Catch
                    Exit Function
                End Try

        End Select

    End Function

    ''' <summary>
    ''' Returns the stored value, replacing it with RegDefValue when it is missing or equals the
    ''' default picked by RegType: 0 for Integer, "" for String, the string "False" for Boolean and
    ''' 0 otherwise. Example: RegType "Integer", no value, RegDefValue 5: GetValue yields 0, which
    ''' equals the default, so 5 is stored and returned. A stored 0 is replaced the same way.
    ''' </summary>
    Public Function GetRegEntry(ByVal RegCatagory As String, ByVal RegPath As String, ByVal RegEntry As String, ByVal RegDefValue As Object, ByVal RegType As String) As Object

        Dim R As Microsoft.Win32.RegistryKey
        Dim tpEntryValue As Object
        GetRegEntry = 0

        'Set the defaults by type
        Select Case RegType
            Case "Integer"
                GetRegEntry = 0
            Case "String"
                GetRegEntry = ""
            Case "Boolean"
                GetRegEntry = "False"
        End Select

        'Get the registry info
        Select Case RegCatagory
            Case "CurrentUser"
                R = Registry.CurrentUser.OpenSubKey(RegPath, True)
                If Not R Is Nothing Then
                    tpEntryValue = R.GetValue(RegEntry, GetRegEntry)
                    ' Under Option Strict Off this is a late-bound comparison of two Objects,
                    ' converting between the stored type and the default's type.
                    If tpEntryValue = GetRegEntry Then
                        R.SetValue(RegEntry, RegDefValue)
                        GetRegEntry = RegDefValue
                    Else
                        GetRegEntry = tpEntryValue
                    End If
                End If

                'Dispose of the registry key entry object
                Try
                    ' Runs even when R is Nothing, and the exception is ignored, so an absent key
                    ' returns the type default, not RegDefValue.
                    R.Close()
                Catch

                End Try

            Case "LocalMachine"
                ' The machine hive is opened read-only, so here RegDefValue is returned but never
                ' stored.
                R = Registry.LocalMachine.OpenSubKey(RegPath, False)
                If Not R Is Nothing Then
                    tpEntryValue = R.GetValue(RegEntry, GetRegEntry)
                    If tpEntryValue = GetRegEntry Then

                        GetRegEntry = RegDefValue
                    Else
                        GetRegEntry = tpEntryValue
                    End If
                End If

                'Dispose of the registry key entry object
                Try
                    R.Close()
                Catch

                End Try

        End Select
    End Function

    ''' <summary>
    ''' Stores RegValue as a string value. Returns False on any exception, including a missing key,
    ''' since Close is then called on Nothing; an unknown RegCatagory writes nothing and returns
    ''' True.
    ''' </summary>
    Public Function tpSetRegEntry(ByVal RegCatagory As String, ByVal RegPath As String, ByVal RegEntry As String, ByVal RegValue As String) As Boolean
        Dim R As Microsoft.Win32.RegistryKey
        tpSetRegEntry = True
        Try
            Select Case RegCatagory

                Case "CurrentUser"
                    R = Registry.CurrentUser.OpenSubKey(RegPath, True)
                    If Not R Is Nothing Then
                        R.SetValue(RegEntry, RegValue)
                    End If
                    R.Close()
                Case "LocalMachine"
                    R = Registry.LocalMachine.OpenSubKey(RegPath, True)
                    If Not R Is Nothing Then
                        R.SetValue(RegEntry, RegValue)
                    End If
                    R.Close()

            End Select
        Catch e As Exception
            tpSetRegEntry = False
        End Try


    End Function


    ''' <summary>
    ''' Returns True whether or not the Remote key exists.
    ''' </summary>
    Public Function DeleteRemoteRegistryEntry() As Boolean

        Dim R As Microsoft.Win32.RegistryKey
        Const tpClockSettings As String = "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\"

        R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)
        If R Is Nothing Then
            Return True
        End If

        ' Only the "Remote" value is removed and the key is kept; a missing value is no error.
        Call R.DeleteValue("Remote", False)
        Call R.Close()
        Return True

    End Function

    ''' <summary>
    ''' Returns True only when the Remote key already exists. Then the stored Remote and RemoteDB
    ''' Path values are loaded into tpSysInfo, or, if Remote is absent, the current tpSysInfo.Remote
    ''' is written. Reads TPDataPath.Root and Database, so TPGetDataPath must have filled them.
    ''' </summary>
    Public Function GetRemoteStatus() As Boolean

        Dim R As Microsoft.Win32.RegistryKey

        GetRemoteStatus = True
        Const tpClockSettings As String = "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\"

        R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)
        ' When the Remote key is absent it is created and False is returned; the question dialog
        ' is shown only when no Root path is recorded.
        If R Is Nothing Then
            CreateRegistryPathKeys(tpClockSettings, "CurrentUser")
            If TPDataPath.Root.Trim = "" Then
' Also reached by GoTo from the existing-key branch when both the Remote value and the database
' path are missing.
GetStatus:
                Dim FS As New DiaRemoteQuestion
                Call FS.ShowDialog()
                ' Cancel ends the program.
                If FS.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    End
                End If

                ' A remote setup stores an empty RemoteDB Path beside the flag; write failures are
                ' ignored.
                If tpSysInfo.Remote Then
                    Try
                        R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)

                        R.SetValue("Remote", tpSysInfo.Remote)
                        tpSysInfo.RemoteDBPath = ""
                        R.SetValue("RemoteDB Path", tpSysInfo.RemoteDBPath)
                    Catch

                    End Try

                Else
                    CreateRegistryPathKeys(tpClockSettings, "CurrentUser")
                    R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)
                    R.SetValue("Remote", tpSysInfo.Remote)
                End If

            End If
            Return False
        Else
            ' Read under the name it is written with: Mono's registry tells "remote" from "Remote".
            If R.GetValue("Remote") Is Nothing Then
                ' After TPGetDataPath, Database is blank exactly when Root is blank, so this
                ' matches the Root test above.
                If TPDataPath.Database = "" Then
                    GoTo GetStatus
                End If
                CreateRegistryPathKeys(tpClockSettings, "CurrentUser")
                R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)
                R.SetValue("Remote", tpSysInfo.Remote)
            Else
                ' Remote is read with no default; RemoteDB Path falls back to "".
                tpSysInfo.Remote = R.GetValue("Remote")
                tpSysInfo.RemoteDBPath = R.GetValue("RemoteDB Path", "")
            End If
        End If
        R.Close()

    End Function

    ''' <summary>
    ''' Shows the welcome wizard, then the cloud wizard, directly when tpSysInfo.Remote is set and
    ''' otherwise only if the explanation dialog answers Yes. It then saves the Remote flag as it
    ''' stands after the dialogs.
    ''' </summary>
    Public Sub ClockManagerWizard()


        Dim Wiz As New WizCMWelcome
        Call Wiz.ShowDialog()


        If Not tpSysInfo.Remote Then
            Dim cloud As New WizCMCloudExplanation
            cloud.ShowDialog()
            If cloud.DialogResult = Windows.Forms.DialogResult.Yes Then
                CloudWizard()
            End If
        Else
            CloudWizard()
        End If


        Dim R As Microsoft.Win32.RegistryKey
        Dim tpClockSettings As String = "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\"

        R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)

        ' As in GetRemoteStatus, a remote setup clears RemoteDB Path and ignores any write
        ' failure.
        If tpSysInfo.Remote Then
            Try
                R.SetValue("Remote", tpSysInfo.Remote)
                tpSysInfo.RemoteDBPath = ""
                R.SetValue("RemoteDB Path", tpSysInfo.RemoteDBPath)
            Catch

            End Try
        Else
            CreateRegistryPathKeys(tpClockSettings, "CurrentUser")
            R.SetValue("Remote", tpSysInfo.Remote)
        End If

    End Sub

    ''' <summary>
    ''' Loads the View value into tpSysInfo.View and stores "Icon" when it is missing or blank;
    ''' returns True whenever it completes.
    ''' </summary>
    Public Function GetDisplayViewSettings() As Boolean
        Dim R As Microsoft.Win32.RegistryKey

        'Determine the current view from the registry and set the sysview variable

        GetDisplayViewSettings = True

        Const tpClockSettings As String = "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin\"
        ' The key is created first so that the open below finds it.
        CreateRegistryPathKeys(tpClockSettings, "CurrentUser")
        R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)

        If R Is Nothing Then

            R = Registry.CurrentUser.OpenSubKey(tpClockSettings, True)

            tpSysInfo.View = "Icon"
            R.SetValue("View", tpSysInfo.View)
        Else
            tpSysInfo.View = R.GetValue("View", "")
            If tpSysInfo.View = "" Then
                tpSysInfo.View = "Icon"
                R.SetValue("View", tpSysInfo.View)
            End If
        End If
        R.Close()
    End Function
    ''' <summary>
    ''' Loads the ten stored paths and derives Drive, UNC and Database from Root. Returns False only
    ''' if the key cannot be created or opened; a blank Root is a valid result that clears the
    ''' derived fields.
    ''' </summary>
    Public Function TPGetDataPath() As Boolean
        Dim R As Microsoft.Win32.RegistryKey

        Const tpRegPath As String = "Software\ZalvaRex Corporation\Time and Attendance IV\DataPath\"
        Dim lpBuffer As String
        Dim cbBuffer As Integer

        If Not CreateRegistryPathKeys(tpRegPath, "CurrentUser") Then
            Return False
        End If

        R = Registry.CurrentUser.OpenSubKey(tpRegPath, True)
        If R Is Nothing Then
            Return False
        End If

        With TPDataPath

            ' Each value defaults to "" when absent, so a new key gives all blank paths.
            .Root = R.GetValue("0", "")
            .Root1 = R.GetValue("1", "")
            .Root2 = R.GetValue("2", "")
            .Root3 = R.GetValue("3", "")
            .Root4 = R.GetValue("4", "")
            .Root5 = R.GetValue("5", "")
            .Root6 = R.GetValue("6", "")
            .Root7 = R.GetValue("7", "")
            .Root8 = R.GetValue("8", "")
            .Root9 = R.GetValue("9", "")

            If .Root = "" Then
                .Database = ""
                .Drive = ""
                .Root = ""
                .UNC = ""
                R.Close()
                Return True
            End If

            R.Close()
            lpBuffer = New String(CChar(" "), 260)
            cbBuffer = 260
            ' Example: Root "F:\Data\" gives "F:\" from GetPathRoot, then Drive "F:".
            .Drive = System.IO.Path.GetPathRoot(.Root).Replace("\", "")
            Dim lRet As Integer
            Try
                ' For a drive mapped to a share the buffer receives its network name; otherwise it
                ' keeps the 260 spaces it started with, and UNC ends up blank. UNC is taken from
                ' the buffer alone.
                lRet = WNetGetConnection(.Drive, lpBuffer, cbBuffer)
            Catch ex As DllNotFoundException
                ' No mpr.dll on this machine: no network connection is found, the buffer stays blank.
            End Try
            lpBuffer = Trim$(lpBuffer)
            lpBuffer = TPTrimNull(lpBuffer)
            .UNC = lpBuffer
            ' Plain concatenation, so Root is expected to end with a separator: "F:\Data\" gives
            ' "F:\Data\tpData.mdb".
            .Database = .Root & "tpData.mdb"
            Return True
        End With
    End Function

    ''' <summary>
    ''' Writes Root to "0", packs the non-blank Root1 to Root9 into consecutive values from "1",
    ''' then blanks the rest up to "9". Example: only Root2 and Root5 set gives "1" = Root2, "2" =
    ''' Root5 and "3" to "9" = "". The fields in memory are not reordered. Expects the DataPath key
    ''' to exist, as TPGetDataPath creates it.
    ''' </summary>
    Public Function TPUpdateDataPathRegistry() As Boolean
        Dim R As Microsoft.Win32.RegistryKey
        TPUpdateDataPathRegistry = True
        Const tpRegPath As String = "Software\ZalvaRex Corporation\Time and Attendance IV\DataPath\"
        R = Registry.CurrentUser.OpenSubKey(tpRegPath, True)
        R.SetValue("0", TPDataPath.Root)
        ' RootNbr is a String; Option Strict Off converts it to a number for + 1 and back, so it
        ' runs "1", "2" and so on and serves as the value name.
        Dim RootNbr As String = 1
        If TPDataPath.Root1 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root1)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root2 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root2)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root3 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root3)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root4 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root4)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root5 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root5)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root6 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root6)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root7 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root7)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root8 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root8)
            RootNbr = RootNbr + 1
        End If
        If TPDataPath.Root9 <> "" Then
            R.SetValue(RootNbr, TPDataPath.Root9)
            RootNbr = RootNbr + 1
        End If
        ' Counts from the first unused slot through 9; RootNbr, not i, names each value blanked.
        For i As Integer = RootNbr To 9
            R.SetValue(RootNbr, "")
            RootNbr = RootNbr + 1
        Next
        R.Close()

    End Function
    ''' <summary>
    ''' Reports False for a blank path, a UNC path or a drive letter mapped to a network share, and
    ''' True otherwise. Example: "C:\Temp" on an unmapped C: leaves the buffer blank, giving True;
    ''' "Z:\" mapped to a share fills it, giving False.
    ''' </summary>
    Public Function IsDriveLocal(ByVal P As String) As Boolean

        Dim drive As String
        Dim lpBuffer As String
        Dim cbBuffer As Integer

        lpBuffer = New String(CChar(" "), 260)
        cbBuffer = 260
        ' A blank path, or a UNC path (a network share), is reported as not local.
        If P.Trim = "" Then Return False
        If P.StartsWith("\\") Then Return False
        drive = System.IO.Path.GetPathRoot(P).Replace("\", "")
        Dim lRet As Integer
        Try
            lRet = WNetGetConnection(drive, lpBuffer, cbBuffer)
        Catch ex As DllNotFoundException
            ' No mpr.dll on this machine: no network connection is found, the buffer stays blank.
        End Try
        lpBuffer = Trim$(lpBuffer)
        lpBuffer = TPTrimNull(lpBuffer)
        If lpBuffer <> "" Then
            Return False
        End If
        Return True
    End Function

End Module
