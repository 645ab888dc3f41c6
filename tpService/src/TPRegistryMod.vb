' Reads and writes the application's per-user and machine-wide registry settings, and loads the
' data-path configuration into the shared tpDataPath structure. TPGetRegistryEntries is the
' startup sequence: it makes sure the application's key chain exists under CurrentUser, then calls
' TPGetDataPath, and ends the program if either step fails. GetRegEntry and tpSetRegEntry are the
' general read and write helpers, and the cloud wrappers call them with fixed subkeys and value
' names. TPGetDataPath fills tpDataPath from ten numbered values; TPUpdateDataPathRegistry writes
' it back with the non-empty alternates packed together.
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.Data.OleDb
Imports System.IO

Module TPRegistryMod

#Region "Registry Key & Entry Routines"

    Public colUpperBoundVisibleDGVTrans As Integer

    ''' <summary>
    ''' ANSI Win32 call that maps a local drive name such as "Z:" to the remote name of its network
    ''' share. The name is written into the caller's buffer, cbRemoteName gives that buffer's size,
    ''' and the return value is an error code (0 on success).
    ''' </summary>
    Public Declare Function WNetGetConnection Lib "mpr.dll" Alias _
        "WNetGetConnectionA" (ByVal lpszLocalName As String, ByVal lpszRemoteName As String, _
        ByRef cbRemoteName As Integer) As Integer


    ''' <summary>
    ''' The order matters: the key chain must exist before the data path is read. End stops the
    ''' whole process, so nothing after a failed step runs.
    ''' </summary>
    Public Sub TPGetRegistryEntries()
        Dim RetBool As Boolean

        If (CreateRegistryPathKeys("Software\ZalvaRex Corporation\Time and Attendance IV", "CurrentUser") = False) Then
            MsgBox("Error creating 'CurrentUser' Registry keys.   Check the registry permissions for this login.", MsgBoxStyle.Critical)
            End
        End If

        If (TPGetDataPath() = False) Then
            MsgBox("Error creating or retrieving datapath from 'CurrentUser' Registry keys.   Check the registry permissions for this login.", MsgBoxStyle.Critical)
            End
        End If

    End Sub

    ''' <summary>
    ''' Builds the path one segment at a time and creates each missing level under its parent. For
    ''' "Software\A\B", "Software" is only recorded, then "Software\A" is opened and, if absent,
    ''' created under "Software"; then the same is done for "Software\A\B". Empty segments from
    ''' doubled or trailing backslashes are skipped. Only the "CurrentUser" type returns True; any
    ''' other type returns False without touching the registry.
    ''' </summary>
    Public Function CreateRegistryPathKeys(ByVal RegPath As String, ByVal RegType As String) As Boolean
        Dim RetVal As Boolean
        Dim Value() As String
        Dim i As Integer
        Dim TempPath As String
        Dim LastPath As String
        Dim RegKey As Microsoft.Win32.RegistryKey

        ' Opening the root gives the loop a key object to close on its first pass.
        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("", True)


        If RegType = "CurrentUser" Then
            Value = RegPath.Split("\")
            TempPath = ""
            LastPath = ""

            For i = 0 To Value.GetUpperBound(0)

                If (Value(i) <> "") Then
                    TempPath = TempPath & Value(i)
                    If (TempPath <> "Software") Then
                        RegKey.Close()
                        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(TempPath, True)
                        If RegKey Is Nothing Then
                            ' This reopened parent stays in RegKey and is closed by the next pass
                            ' or after the loop.
                            RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(LastPath, True)
                            RegKey.CreateSubKey(Value(i)).Close()     'create the path keys
                        End If
                    End If
                    LastPath = TempPath
                    TempPath = TempPath & "\"
                End If
            Next i

            RegKey.Close()
            Return True

        End If


        Return RetVal
    End Function

    ''' <summary>
    ''' RegType picks a "missing" sentinel: 0 for Integer, "" for String, and the string "False" for
    ''' Boolean. For CurrentUser, a missing value, or a stored value equal to the sentinel, is
    ''' replaced by RegDefValue in the registry and returned. For example, an absent "Cloud Enabled"
    ''' reads as "False" and is saved as the string "False". LocalMachine is opened read-only and
    ''' never written, and any error returns the sentinel.
    ''' </summary>
    Public Function GetRegEntry(ByVal RegCatagory As String, ByVal RegPath As String, ByVal RegEntry As String, ByVal RegDefValue As Object, ByVal RegType As String) As Object
        Dim RegKey As Microsoft.Win32.RegistryKey
        Dim NoSetting As Object = 0
        Dim SettingIs As Object

        Select Case RegType

            Case "Integer"
                NoSetting = 0
            Case "String"
                NoSetting = ""
            Case "Boolean"
                NoSetting = "False"
        End Select

        Select Case RegCatagory
            Case "CurrentUser"
                RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                If (RegKey Is Nothing) = False Then
                    SettingIs = RegKey.GetValue(RegEntry, NoSetting)

                    ' Late-bound Object comparison, so a stored 0 under "Integer" counts as
                    ' missing and is overwritten with the default.
                    If SettingIs = NoSetting Then
                        RegKey.SetValue(RegEntry, RegDefValue)
                        NoSetting = RegDefValue
                    Else
                        NoSetting = SettingIs
                    End If
                    RegKey.Close()
                End If

            Case "LocalMachine"
                Try
                    RegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegPath, False)
                    If (RegKey Is Nothing) = False Then
                        SettingIs = RegKey.GetValue(RegEntry, NoSetting)
                        If SettingIs = NoSetting Then
                            NoSetting = RegDefValue
                        Else
                            NoSetting = SettingIs
                        End If
                        Try
                            RegKey.Close()
                        Catch
                        End Try
                    End If
                Catch
                End Try
        End Select
        Return NoSetting
    End Function

    ''' <summary>
    ''' All values are stored as strings. Any exception gives False; this includes a missing key,
    ''' because closing Nothing throws. An unknown category writes nothing and returns True.
    ''' </summary>
    Public Function tpSetRegEntry(ByVal RegCatagory As String, ByVal RegPath As String, ByVal RegEntry As String, ByVal RegValue As String) As Boolean
        Dim RegKey As Microsoft.Win32.RegistryKey
        Dim RegBool As Boolean

        RegBool = True
        Try
            Select Case RegCatagory
                Case "CurrentUser"
                    RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                    If (RegKey Is Nothing) = False Then
                        RegKey.SetValue(RegEntry, RegValue)
                    End If
                    RegKey.Close()


                Case "LocalMachine"
                    RegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegPath, True)
                    If (RegKey Is Nothing) = False Then
                        RegKey.SetValue(RegEntry, RegValue)
                    End If
                    RegKey.Close()
            End Select
        Catch
            RegBool = False
        End Try


        Return RegBool

    End Function

    ''' <summary>
    ''' The stored string "True" or "False" is converted to Boolean on return.
    ''' </summary>
    Public Function tpGetCloudEnabled() As Boolean
        Dim retv As Boolean

        retv = GetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Clock Manager", "Cloud Enabled", False, "Boolean")
        Return retv
    End Function

    Public Function tpSetCloudEnabled() As Boolean
        Dim retb As Boolean

        ' True is passed to a String parameter and stored as "True". The function returns True
        ' whatever the write result.
        retb = tpSetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Clock Manager", "Cloud Enabled", True)
        Return True
    End Function

    Public Function tpSetCloudDisabled() As Boolean
        Dim retb As Boolean

        retb = tpSetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Clock Manager", "Cloud Enabled", False)
        Return True
    End Function

    Public Function tpGetCloudPath() As String
        Dim RegData As String

        ' If the Cloud key exists but has no value, the sentinel "" equals the default "", so an
        ' empty CloudPath value is created.
        RegData = GetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud", "CloudPath", "", "String")
        Return RegData
    End Function

    Public Function tpSetCloudPath(ByVal S As String) As Boolean
        Dim reB As Boolean

        reB = tpSetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud", "CloudPath", S)
        Return True
    End Function


    Public Function tpGetDataPathLocal() As String
        Dim retv1 As String

        '       SUPER NOT used any more.
        Return retv1
    End Function


    ''' <summary>
    ''' Loads values "0" to "9" into Root to Root9, using "" for any that are absent. An empty Root
    ''' clears the derived fields and still returns True. Otherwise the drive's network name goes
    ''' into UNC and the database file path is built.
    ''' </summary>
    Public Function TPGetDataPath() As Boolean
        Dim RetInt As Integer
        Dim RetConn As Integer
        Dim RegKey As Microsoft.Win32.RegistryKey
        Dim RegPath As String
        Dim drivepath As String
        Dim lenp As Integer
        Dim tempchar As String


        RegPath = "Software\ZalvaRex Corporation\Time and Attendance IV\DataPath\"

        If CreateRegistryPathKeys(RegPath, "CurrentUser") = False Then Return False

        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
        If RegKey Is Nothing Then
            Return False
        Else
            tpDataPath.Root = RegKey.GetValue("0", "")       'default data path

            tpDataPath.Root1 = RegKey.GetValue("1", "")
            tpDataPath.Root2 = RegKey.GetValue("2", "")
            tpDataPath.Root3 = RegKey.GetValue("3", "")
            tpDataPath.Root4 = RegKey.GetValue("4", "")
            tpDataPath.Root5 = RegKey.GetValue("5", "")
            tpDataPath.Root6 = RegKey.GetValue("6", "")
            tpDataPath.Root7 = RegKey.GetValue("7", "")
            tpDataPath.Root8 = RegKey.GetValue("8", "")
            tpDataPath.Root9 = RegKey.GetValue("9", "")

            If tpDataPath.Root = "" Then
                tpDataPath.Database = ""
                tpDataPath.Drive = ""
                tpDataPath.Root = ""
                tpDataPath.UNC = ""

                RegKey.Close()
                Return True
            End If

            RegKey.Close()
            ' The capacity passed to the API matches the 260-character buffer of spaces.
            RetInt = 260
            drivepath = New String(" ", 260)

            ' Example: "Z:\TA\" has the root "Z:\", which becomes "Z:", the form WNetGetConnection
            ' expects.
            tpDataPath.Drive = Path.GetPathRoot(tpDataPath.Root).Replace("\", "")

            ' RetConn is not checked; UNC is whatever the trimmed buffer holds afterwards.
            RetConn = WNetGetConnection(tpDataPath.Drive, drivepath, RetInt)

            drivepath = Trim(drivepath)
            tpDataPath.UNC = drivepath

            ' Root is simply concatenated, so it needs a trailing backslash: "Z:\TA\" gives
            ' "Z:\TA\tpData.mdb".
            tpDataPath.Database = tpDataPath.Root + "tpData.mdb"

            Return True
        End If
    End Function

    ''' <summary>
    ''' Expects the DataPath key to exist already; TPGetDataPath creates it. Root always goes to
    ''' value "0". The non-empty alternates are written in order to consecutive names starting at
    ''' "1", so gaps close up.
    ''' </summary>
    Public Function TPUpdateDataPathRegistry() As Boolean
        Dim RegKey1 As Microsoft.Win32.RegistryKey
        Dim RegPath As String
        Dim retv1 As Boolean
        Dim regindex As Integer
        Dim regentry As String

        RegPath = "Software\ZalvaRex Corporation\Time and Attendance IV\DataPath\"
        RegKey1 = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)

        'The original registry value from post install or tpinstutil is "datapath"
        RegKey1.SetValue("0", tpDataPath.Root)       'default data path

        ' regentry is a String, but += 1 adds numerically under late binding, so the names run
        ' "1", "2", "3" and so on. Example: with only Root2 = "X" and Root3 = "Y", "1" gets X and
        ' "2" gets Y.
        regentry = 1
        If tpDataPath.Root1 = "" Then
        Else                                        ' regentry gets incremented after write 
            RegKey1.SetValue(regentry, tpDataPath.Root1)
            regentry += 1
        End If
        If tpDataPath.Root2 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root2)
            regentry += 1
        End If
        If tpDataPath.Root3 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root3)
            regentry += 1
        End If

        If tpDataPath.Root4 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root4)
            regentry += 1
        End If

        If tpDataPath.Root5 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root5)
            regentry += 1
        End If

        If tpDataPath.Root6 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root6)
            regentry += 1
        End If

        If tpDataPath.Root7 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root7)
            regentry += 1
        End If

        If tpDataPath.Root8 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root8)
            regentry += 1
        End If

        If tpDataPath.Root9 = "" Then
        Else
            RegKey1.SetValue(regentry, tpDataPath.Root9)
            regentry += 1
        End If

        ' Blanks the remaining names through "9", so values left from an earlier, longer list do
        ' not reappear. If all nine alternates were written, regentry is 10 and the loop does not
        ' run.
        For regindex = regentry To 9
            RegKey1.SetValue(regentry, "")
            regentry += 1
        Next

        RegKey1.Close()
        retv1 = True
        Return retv1
    End Function

#End Region

End Module
