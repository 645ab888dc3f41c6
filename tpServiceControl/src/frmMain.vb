' Copies the current user's time-and-attendance settings into the machine-wide registry hive, then
' flips a Windows service once: it starts the service if stopped and stops it if running. Load
' reads per-user values through tpGetRegEntry and uses IsDriveLocal to require that the data path
' is on a local drive. It then creates the machine key with CreateRegistryPathKeys, writes the
' values with tpSetRegEntry and builds the ServiceController SC. Load finishes with End, so the
' process exits before the form is shown. The button and timer handlers also use SC, which is
' assigned only in Load.
Imports System.Threading
Imports System.ServiceProcess

Public Class FrmMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigned only in the two local-drive branches of Load; every other handler calls SC.Refresh
    ''' without checking for Nothing.
    ''' </summary>
    Dim SC As ServiceController

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ServiceRunning As Boolean = False
        Dim RegPath As String = ""
        Dim CloudPath As String = ""
        Dim ServicePath As String = ""
        Dim RemoteComputerLocation As String = ""
        Dim CloudEnabled As Boolean = False
        Dim AutoCollect As Boolean = False

        ' Remote picks the branch below. A missing Remote key yields the placeholder "False",
        ' which converts to Boolean False, so local mode is the default.
        ServiceRunning = tpGetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\", "Remote", False, "Boolean")

        ' The per-user data path is stored under a value literally named "0".
        RegPath = tpGetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\DataPath\", "0", "", "String")

        ServicePath = tpGetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\LanriLin\", "ServicePath", "", "String")

        CloudPath = tpGetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\", "CloudPath", "", "String")

        CloudEnabled = tpGetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Cloud\", "ManagementCloudEnabled", "False", "Boolean")

        AutoCollect = tpGetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Service Auto Collect", "False", "Boolean")

        If (ServiceRunning = False) Then
            ' A UNC path, or a drive letter mapped to a network share, fails this test and goes to
            ' the warning branch.
            If (IsDriveLocal(RegPath)) Then

                ' Must run before the writes, because tpSetRegEntry only opens keys; on a missing
                ' key it returns False and writes nothing.
                CreateRegistryPathKeys("Software\ZalvaRex Corporation\Time and Attendance IV\", "LocalMachine")

                Dim strRegPath = ""
                strRegPath = tpGetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "DataPath", "", "String")

                ' tpSetRegEntry takes a String, so the Boolean values below are stored as the text
                ' "True" or "False".
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "DataPath", RegPath)

                If RegPath <> strRegPath Then
                End If

                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "ServicePath", ServicePath)

                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Remote", False)
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "CloudPath", CloudPath)
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "ManagementCloudEnabled", CloudEnabled)
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Service Auto Collect", AutoCollect)
                SC = New ServiceController("ZalvaRex Service")
            Else
                ' Remote Computer to leave alone
                tmrService.Enabled = False
                Me.Hide()
                MsgBox("The Location of the data is on a remote drive.   The ZalvaRex Bririnia Service must be run on the same computer that contains the data.", MsgBoxStyle.Exclamation)
                Me.Close()
                End
            End If
        Else
            ' In remote mode the cloud path, not the per-user data path, must be local, and it
            ' becomes the machine DataPath.
            RemoteComputerLocation = tpGetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\", "Location", "", "String")
            If (IsDriveLocal(CloudPath)) Then
                CreateRegistryPathKeys("Software\ZalvaRex Corporation\Time and Attendance IV\", "LocalMachine")
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "DataPath", CloudPath)
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "ServicePath", ServicePath)
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Remote", True)
                tpSetRegEntry("LocalMachine", "Software\ZalvaRex Corporation\Time and Attendance IV\", "Location", RemoteComputerLocation)
                SC = New ServiceController("ZalvaRex Service")
            Else
                ' Remote Computer to leave alone
                tmrService.Enabled = False
                Me.Hide()
                MsgBox("The Location of the data is on a remote drive.   The ZalvaRex Bririnia Service must be run on the same computer that contains the data.", MsgBoxStyle.Exclamation)
                Me.Close()
                End
            End If
        End If

        ' Refresh discards the cached status so the switch below sees the service's current state.
        SC.Refresh()

        Dim str = SC.Status.ToString

        ' Statuses are matched by enum name. Pending or paused states match neither case, so
        ' nothing is sent.
        Select Case str

            Case "Stopped"
                Try
                    ' Start only sends the request; it does not wait for the service to reach
                    ' Running.
                    SC.Start()
                Catch ex As Exception
                    SC.Refresh()
                    ' Assigning the enum to a String gives its numeric value, for example "1" for
                    ' Stopped.
                    lblStatus.Text = SC.Status
                    MsgBox("Could not start service!", MsgBoxStyle.Exclamation)
                End Try

            Case "Running"
                Try
                    SC.Stop()
                Catch ex As Exception
                    MsgBox("Could not stop service!", MsgBoxStyle.Exclamation)
                End Try
        End Select

        ' The half-second pause comes after the start or stop request is sent, and End then exits
        ' without showing the form.
        System.Threading.Thread.Sleep(500)

        End

    End Sub

    ''' <summary>
    ''' Toggles the service. Only Stopped leads to Start, and every other status, pending ones
    ''' included, leads to Stop.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        SC.Refresh()
        Dim str = SC.Status.ToString
        If str = "Stopped" Then
            Try
                SC.Start()
            Catch ex As Exception
                SC.Refresh()
                lblStatus.Text = SC.Status
                MsgBox("Could not start service!", MsgBoxStyle.Exclamation)
            End Try
        Else
            SC.Stop()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' End follows Close so the whole process exits, not just this form.
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Maps the polled status onto the label and the button. StopPending and other unlisted states
    ''' leave the UI as the last tick set it.
    ''' </summary>
    Private Sub tmrService_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrService.Tick
        SC.Refresh()

        Dim str = SC.Status.ToString
        Select Case str
            Case "Running"
                lblStatus.ForeColor = Color.Green
                btnStart.Text = "Stop Service"
                btnStart.Enabled = True
                lblStatus.Text = "Running"
            Case "Stopped"
                lblStatus.ForeColor = Color.Red
                btnStart.Text = "Start Service"
                btnStart.Enabled = True
                lblStatus.Text = "Stopped"
            Case "StartPending"
                lblStatus.ForeColor = Color.Green
                ' The button is disabled during StartPending so a second toggle can't be sent
                ' while the service is starting.
                btnStart.Enabled = False
                lblStatus.Text = "Starting..."
        End Select


    End Sub

    ''' <summary>
    ''' ANSI entry point. lpszRemoteName is a caller-supplied buffer the API fills with the share
    ''' name for a mapped drive such as "Z:", and cbRemoteName passes the buffer size.
    ''' </summary>
    Public Declare Function WNetGetConnection Lib "mpr.dll" Alias "WNetGetConnectionA" (ByVal lpszLocalName As String, ByVal lpszRemoteName As String, ByRef cbRemoteName As Integer) As Integer

    ''' <summary>
    ''' Creates each missing key along the path, one segment at a time, under its parent. Example:
    ''' "Software\ZalvaRex Corporation\Time and Attendance IV\" checks "Software\ZalvaRex Corporation"
    ''' and then "Software\ZalvaRex Corporation\Time and Attendance IV". The empty segment after the
    ''' last "\" is skipped. Any RegType other than the two handled returns False.
    ''' </summary>
    Public Function CreateRegistryPathKeys(ByVal RegPath As String, ByVal RegType As String) As Boolean
        ' The CurrentUser branch returns True directly, the LocalMachine branch sets True only if
        ' its walk finishes, and Case Else keeps False.
        CreateRegistryPathKeys = False

        Dim localKey As Microsoft.Win32.RegistryKey
        ' The HKCU root is opened for every RegType, so the first Close in either loop and the
        ' Case Else branch always have a handle.
        localKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("", True)

        Select Case (RegType) 'default is the current user
            Case "CurrentUser"
                Dim strSplit() As String = RegPath.Split("\") 'NOTE:  ALWAYS END PASSED IN STRING VALUE FOR THIS FUN REGPATH WITH  '\' CHAR
                Dim iCount As Integer
                Dim strPathValues As String = ""
                Dim strPathLastKey As String = ""
                For iCount = 0 To strSplit.GetUpperBound(0)
                    If strSplit(iCount).ToString <> "" Then
                        strPathValues = strPathValues & strSplit(iCount)  'keep concatentating the path values together
                        ' "Software" is never opened, but it still becomes strPathLastKey, so the
                        ' next missing segment is created under it. A first segment other than
                        ' "Software" has the parent "", which opens the hive root.
                        If strPathValues <> "Software" Then  ' normally this lowest level key 'software' should already exist

                            If localKey IsNot Nothing Then localKey.Close()
                            localKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strPathValues, True)
                            If localKey Is Nothing Then
                                ' The parent is reopened writable, and the new child is created
                                ' and closed at once. localKey keeps the parent handle until the
                                ' next iteration or the final Close.
                                localKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strPathLastKey, True)
                                localKey.CreateSubKey(strSplit(iCount)).Close()
                            End If
                        End If
                        strPathLastKey = strPathValues 'save off the last key path
                        strPathValues = strPathValues & "\"
                    End If
                Next
                localKey.Close()
                Return True

            Case "LocalMachine"
                ' Writing under HKLM normally needs administrative rights. Any exception during
                ' the walk is caught, and the function then returns False.
                Try
                    Dim strSplit() As String = RegPath.Split("\") 'NOTE:  ALWAYS END PASSED IN STRING VALUE FOR THIS FUN REGPATH WITH  '\' CHAR
                    Dim iCount As Integer
                    Dim strPathValues As String = ""
                    Dim strPathLastKey As String = ""
                    For iCount = 0 To strSplit.GetUpperBound(0)
                        If strSplit(iCount).ToString <> "" Then
                            strPathValues = strPathValues & strSplit(iCount)  'keep concatentating the path values together
                            If strPathValues <> "Software" Then  ' normally this lowest level key 'software' should already exist

                                If localKey IsNot Nothing Then localKey.Close()
                                localKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strPathValues, True)
                                If localKey Is Nothing Then
                                    localKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strPathLastKey, True)
                                    localKey.CreateSubKey(strSplit(iCount)).Close()
                                End If
                            End If
                            strPathLastKey = strPathValues 'save off the last key path
                            strPathValues = strPathValues & "\"
                        End If
                    Next
                    localKey.Close()
                    CreateRegistryPathKeys = True
                Catch
                    If localKey IsNot Nothing Then localKey.Close()
                End Try
            Case Else
                localKey.Close()
                If RegType = "CurrentUser" Then
                End If
        End Select

        Return CreateRegistryPathKeys
    End Function

    Private Function tpGetRegEntry(ByVal RegCatagory As String, ByVal RegPath As String, ByVal RegEntry As String, ByVal RegDefValue As Object, ByVal RegType As String) As Object
        Dim localKey As Microsoft.Win32.RegistryKey
        Dim inputValue As Object
        ' The placeholder depends on RegType (0, "" or "False"). GetValue returns it for a missing
        ' value, and an unknown RegType keeps 0.
        tpGetRegEntry = 0

        Select Case (RegType)
            Case "Integer"
                tpGetRegEntry = 0
            Case "String"
                tpGetRegEntry = ""
            Case "Boolean"
                tpGetRegEntry = "False"
        End Select

        Select Case (RegCatagory)
            Case ("CurrentUser")
                localKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                If Not (localKey Is Nothing) Then
                    inputValue = CType(localKey.GetValue(RegEntry, tpGetRegEntry), Object)
                    ' A stored value equal to the placeholder, such as an empty string, is treated
                    ' the same as a missing one. Both give RegDefValue, and in this hive the
                    ' default is also written back.
                    If inputValue = tpGetRegEntry Then
                        localKey.SetValue(RegEntry, RegDefValue)
                        ' When the key itself is missing, neither branch runs and the caller gets
                        ' the placeholder rather than RegDefValue.
                        tpGetRegEntry = RegDefValue
                    Else
                        tpGetRegEntry = inputValue
                    End If
                End If
                ' localKey is Nothing when the key is missing, so the Close exception is
                ' swallowed.
                Try
                    localKey.Close()
                Catch
                End Try
            Case ("LocalMachine")
                localKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegPath, False) 'do not have permission to create then open as read write.
                If Not (localKey Is Nothing) Then
                    inputValue = CType(localKey.GetValue(RegEntry, tpGetRegEntry), Object)
                    If inputValue = tpGetRegEntry Then
                        ' The key is opened read-only here, so the default is returned without
                        ' being stored.
                        tpGetRegEntry = RegDefValue
                    Else
                        tpGetRegEntry = inputValue
                    End If
                End If
                Try
                    localKey.Close()
                Catch
                    'sometime a crash occurs during registry and the localkey can not close on this error.
                    'no other way to fix this problem.
                    'maybe a permissions error in the registry settings.
                End Try
        End Select
    End Function

    Public Function tpSetRegEntry(ByVal RegCatagory As String, ByVal RegPath As String, ByVal RegEntry As String, ByVal RegValue As String) As Boolean
        Dim localKey As Microsoft.Win32.RegistryKey
        ' Starts as True, so an unrecognized category returns True without writing anything.
        tpSetRegEntry = True
        Try
            Select Case (RegCatagory)
                Case ("CurrentUser")
                    localKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                    If Not (localKey Is Nothing) Then
                        localKey.SetValue(RegEntry, RegValue)
                    End If
                    ' On a missing key localKey is Nothing, so this Close throws and the Catch
                    ' turns the result into False.
                    localKey.Close()

                Case ("LocalMachine")
                    localKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegPath, True)
                    If Not (localKey Is Nothing) Then
                        ' The String value is stored as REG_SZ, for example "False" for the Remote
                        ' flag.
                        localKey.SetValue(RegEntry, RegValue)
                    End If
                    localKey.Close()
            End Select
        Catch e As Exception
            tpSetRegEntry = False
        End Try
    End Function

    ''' <summary>
    ''' A UNC path is remote; otherwise decides only from whether WNetGetConnection filled in a remote name for the drive. The API's
    ''' return code is not consulted.
    ''' </summary>
    Public Function IsDriveLocal(ByVal P As String) As Boolean
        ' The buffer is 260 spaces, so a blank buffer after the call means no remote name was
        ' written.
        Dim sDummy As String = New String(" ", 260)
        Dim iSize As Integer = 260
        ' For example, "C:\Data\Files" gives root "C:\", which becomes "C:" below, and
        ' "\\srv\share\x" gives a root starting with "\\". A relative path gives an empty root.
        Dim Pvalue As String = If(String.IsNullOrEmpty(P), "", IO.Path.GetPathRoot(P)) 'Changes the incoming path (P) to just a drive letter + :
        If Pvalue.StartsWith("\\") Then Return False
        Pvalue = Pvalue.Replace("\", "")
        Dim Serial As Integer
        Try
            Serial = WNetGetConnection(Pvalue, sDummy, iSize)
        Catch ex As DllNotFoundException
            ' No mpr.dll on this machine: no network connection is found, the buffer stays blank.
        End Try
        ' Trim strips the unused spaces, and TPTrimNull then removes any CR or LF, leaving only a
        ' written name.
        sDummy = Trim(sDummy)
        sDummy = TPTrimNull(sDummy)
        If sDummy <> "" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Trims leading and trailing spaces and removes CR and LF wherever they occur. For example,
    ''' "a" &amp; vbCrLf &amp; "b " becomes "ab".
    ''' </summary>
    Public Function TPTrimNull(ByVal inStr As String) As String
        inStr = Trim(inStr)
        inStr = inStr.Replace(vbCrLf, "")
        inStr = inStr.Replace(vbCr, "")
        inStr = inStr.Replace(vbLf, "")
        TPTrimNull = inStr
    End Function

End Class
