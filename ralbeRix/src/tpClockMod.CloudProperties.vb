' Keeps a ten-slot most-recent list of data folders, and reads and writes per-station "Properties"
' files under the cloud folder held in tpCloudPath. Each station kind (Bririnia, Extreme, PC, Tap)
' has a writer that builds "KEY: value" lines and passes them to tpWriteSecureFile. Each also has
' a reader that takes lines back from tpReadSecureFile, splits each line at its first colon and
' fills the record field named by the key. A station's folder name is its serial number with a
' fixed product prefix removed, plus a letter prefix, so a writer and its reader must derive the
' same folder from the same serial. Location names go out from the tblLocation table into
' Location.txt, and come back as the subfolder names under SETUP\LOCATIONS.
Partial Module tpClockMod
    ''' <summary>
    ''' Pushes NewPath onto the front of a ten-slot recent list (Root, then Root1 to Root9),
    ''' dropping the old Root9 and removing one older copy of NewPath. NewPath must not be empty,
    ''' because Substring(-1, 1) throws on a zero-length string.
    ''' </summary>
    Public Sub TPInsertTPDataPath(ByVal NewPath As String)
        ' A trailing backslash is added so that "C:\A" and "C:\A\" compare equal in the duplicate
        ' search below.
        If NewPath.Substring(NewPath.Length - 1, 1) <> "\" Then
            NewPath += "\"
        End If
        ' The shift runs from the oldest slot upward, so each slot is copied before it is
        ' overwritten; running it in the other order would copy Root into every slot.
        TPDataPath.Root9 = TPDataPath.Root8
        TPDataPath.Root8 = TPDataPath.Root7
        TPDataPath.Root7 = TPDataPath.Root6
        TPDataPath.Root6 = TPDataPath.Root5
        TPDataPath.Root5 = TPDataPath.Root4
        TPDataPath.Root4 = TPDataPath.Root3
        TPDataPath.Root3 = TPDataPath.Root2
        TPDataPath.Root2 = TPDataPath.Root1
        TPDataPath.Root1 = TPDataPath.Root
        TPDataPath.Root = NewPath
        ' ElseIf stops at the first match, so only one older copy is cleared, and the cleared slot
        ' is left as "" rather than closed up. For example, with Root="C:\A\" and Root1="C:\B\",
        ' inserting "C:\B" gives Root="C:\B\", Root1="C:\A\" and Root2="C:\B\", and then Root2 is
        ' cleared.
        If TPDataPath.Root1 = NewPath Then
            TPDataPath.Root1 = ""
        ElseIf TPDataPath.Root2 = NewPath Then
            TPDataPath.Root2 = ""
        ElseIf TPDataPath.Root3 = NewPath Then
            TPDataPath.Root3 = ""
        ElseIf TPDataPath.Root4 = NewPath Then
            TPDataPath.Root4 = ""
        ElseIf TPDataPath.Root5 = NewPath Then
            TPDataPath.Root5 = ""
        ElseIf TPDataPath.Root6 = NewPath Then
            TPDataPath.Root6 = ""
        ElseIf TPDataPath.Root7 = NewPath Then
            TPDataPath.Root7 = ""
        ElseIf TPDataPath.Root8 = NewPath Then
            TPDataPath.Root8 = ""
        ElseIf TPDataPath.Root9 = NewPath Then
            TPDataPath.Root9 = ""
        End If
    End Sub
    ''' <summary>
    ''' Writes every NameLocation value from tblLocation, one per line, to Apps\Location.txt under
    ''' the cloud root. The shown code returns True in every case, including when the cloud root is
    ''' missing.
    ''' </summary>
    Function CreateCloudLocationfile() As Boolean
        Dim bResult As Boolean = True
        If IO.Directory.Exists(tpCloudPath.Root) Then
            Dim dtLoc As DataTable
            Dim daLoc As New alvovexDataTableAdapters.tblLocationTableAdapter
            dtLoc = daLoc.GetData
            ' With no rows, the write is skipped and any earlier Location.txt is left unchanged.
            If dtLoc.Rows.Count > 0 Then
                Dim strLoc As String = ""
                For x As Integer = 0 To dtLoc.Rows.Count - 1
                    ' Each name is followed by vbNewLine, so the file ends with a line break after
                    ' the last name.
                    strLoc &= dtLoc.Rows(x).Item("NameLocation") & vbNewLine
                Next
                ' The path is built by concatenation, so tpCloudPath.Root must end with "\". The
                ' Apps folder must already exist, or WriteAllText throws.
                System.IO.File.WriteAllText(tpCloudPath.Root & "Apps\Location.txt", strLoc)
            End If
        End If
        Return bResult
    End Function
    ''' <summary>
    ''' Returns the names of the subfolders under Root\SETUP\LOCATIONS. It returns Nothing when the
    ''' cloud root is "", and an empty array when there are no subfolders. It creates SETUP and
    ''' LOCATIONS if they are missing, so a read call can change the disk.
    ''' </summary>
    Public Function GetCloudLocations() As String()
        Dim strLoc As String() = Nothing
        If tpCloudPath.Root <> "" Then
            Dim strPath As String = System.IO.Path.Combine(tpCloudPath.Root, "SETUP")
            ' check if the SETUP folder exists
            If Not IO.Directory.Exists(strPath) Then
                ' create the default location
                IO.Directory.CreateDirectory(strPath)
            End If
            strPath = System.IO.Path.Combine(strPath, "LOCATIONS")
            ' check if the LOCATIONS folder exists
            If Not IO.Directory.Exists(strPath) Then
                ' create the default location
                IO.Directory.CreateDirectory(strPath)
            End If
            ' get the locations
            strLoc = IO.Directory.GetDirectories(strPath)
            ' GetDirectories returns a zero-length array when there are no subfolders, and its
            ' upper bound is then -1, so the loop is skipped.
            If strLoc.GetUpperBound(0) >= 0 Then
                ' strip down to the location name
                For x As Integer = 0 To strLoc.GetUpperBound(0)
                    ' GetFileName keeps only the last path part, for example "...\LOCATIONS\Main"
                    ' becomes "Main".
                    strLoc(x) = System.IO.Path.GetFileName(strLoc(x))
                Next
            End If
        End If
        Return strLoc
    End Function
    ''' <summary>
    ''' Writes the Bririnia record to V&lt;serial&gt;\Properties, creating the base folder and the
    ''' station folder if needed. It returns True whenever no exception is thrown.
    ''' </summary>
    Public Function tpWriteBririniaPropertiesFile(ByVal V As BririniaStnRec) As Boolean
        Dim strFile As String
        Dim strPath As String
        Dim bResult As Boolean = False
        Dim strSN As String
        If Not IO.Directory.Exists(tpCloudPath.BririniaPath) Then
            IO.Directory.CreateDirectory(tpCloudPath.BririniaPath)
        End If
        ' The "4520-" prefix is removed only for the folder name, so "4520-1234" gives folder
        ' "V1234". GetBririniaCloudProperties strips the same prefix (and trims) to find the file,
        ' while the full serial is still stored in the SERIAL NUMBER line.
        strSN = V.SN.Replace("4520-", "")
        strPath = System.IO.Path.Combine(tpCloudPath.BririniaPath, "V" & strSN)
        ' check if the station folder exists
        If Not IO.Directory.Exists(strPath) Then
            ' create the default location
            IO.Directory.CreateDirectory(strPath)
        End If
        ' Properties is a file inside the station folder, not a folder; the readers check it with
        ' File.Exists.
        strPath = System.IO.Path.Combine(strPath, "Properties")
        strFile = ""
        ' Each line is "KEY: value". The key text must match the Case labels in
        ' GetBririniaCloudProperties exactly, or that field will not load. CStr on a Boolean writes
        ' "True" or "False", which CBool reads back.
        strFile = "NAME: " & V.Name & vbCrLf
        strFile &= "COMPANY NAME: " & V.CompanyName & vbCrLf
        strFile &= "SERIAL NUMBER: " & V.SN & vbCrLf
        strFile &= "VERSION: " & V.Version & vbCrLf
        strFile &= "MFG DATE: " & V.MfgDate & vbCrLf
        strFile &= "LAST IMPORT: " & V.LastImportDate & vbCrLf
        strFile &= "LOCATION: " & V.Location & vbCrLf
        strFile &= "LOCATION ENABLED: " & CStr(V.LocationEnable) & vbCrLf
        strFile &= "DHCP ENABLED: " & CStr(V.DHCPEnabled) & vbCrLf
        strFile &= "ETHERNET ENABLED: " & CStr(V.EthernetEnabled) & vbCrLf
        strFile &= "IPADDRESS: " & V.IPAddress & vbCrLf
        strFile &= "MAC ADDRESS: " & V.MACAddress & vbCrLf
        strFile &= "DWP: " & V.Password & vbCrLf
        strFile &= "SUBNET MASK: " & V.SubnetMask & vbCrLf
        strFile &= "SYNC ENABLED: " & CStr(V.SyncEnabled) & vbCrLf
        ' The reader converts this value back with CBool rather than CInt.
        strFile &= "SYNC INTERVAL: " & CStr(V.SyncInterval) & vbCrLf
        tpWriteSecureFile(strPath, strFile)

        bResult = True
        Return bResult
    End Function
    ''' <summary>
    ''' Writes the Extreme record to X&lt;serial&gt;\Properties. It creates the base ExtremePath
    ''' folder but not the station folder, so it writes nothing and returns False unless
    ''' X&lt;serial&gt; already exists.
    ''' </summary>
    Public Function tpWriteExtremePropertiesFile(ByVal XStn As ExtremeStnRec) As Boolean
        Dim strFile As String
        Dim strPath As String
        Dim bResult As Boolean = False
        Dim strPrePath As String
        Dim strSN As String
        strPrePath = tpCloudPath.ExtremePath
        ' check if the STATIONS folder exists
        If Not IO.Directory.Exists(strPrePath) Then
            ' create the default location
            IO.Directory.CreateDirectory(strPrePath)
        End If
        strSN = XStn.SN
        ' The "2830-" product prefix is removed to name the folder, matching
        ' GetExtremeCloudProperties.
        strSN = strSN.Replace("2830-", "")
        strPath = System.IO.Path.Combine(strPrePath, "X" & strSN)
        ' check if the Extreme Clock name folder exists
        If Not IO.Directory.Exists(strPath) Then
        Else
            strPath = System.IO.Path.Combine(strPath, "Properties")
            strFile = "SERIAL NUMBER: " & XStn.SN & vbCrLf
            strFile &= "NAME: " & XStn.Name & vbCrLf
            ' This key has no space after the colon; the reader still matches it because it splits
            ' at the colon and trims both parts.
            strFile &= "COMPANY NAME:" & XStn.CompanyName & vbCrLf
            strFile &= "LOCATION: " & XStn.Location & vbCrLf
            strFile &= "VERSION: " & XStn.Version & vbCrLf
            strFile &= "MFG DATE: " & XStn.MfgDate & vbCrLf
            strFile &= "RESET DATE: " & XStn.ResetDate & vbCrLf
            strFile &= "LAST IMPORT: " & XStn.LastImportdate & vbCrLf
            ' Head and Tail are written as numbers; the reader parses them with CInt, which throws
            ' on non-numeric text.
            strFile &= "HEAD: " & CStr(XStn.Head) & vbCrLf
            strFile &= "TAIL: " & CStr(XStn.Tail) & vbCrLf

            tpWriteSecureFile(strPath, strFile)
            bResult = True
        End If
        Return bResult
    End Function
    ''' <summary>
    ''' Writes the PC record to pc&lt;CN&gt;\Properties under PCPath. As with the Extreme writer,
    ''' the station folder must already exist, or nothing is written and False is returned. PCStn is
    ''' passed ByRef but is only read here.
    ''' </summary>
    Public Function tpWritePCPropertiesFile(ByVal CN As String, ByRef PCStn As PCStnRec) As Boolean
        Dim strFile As String
        Dim strPath As String
        Dim bResult As Boolean = False
        strPath = tpCloudPath.PCPath
        ' check if the STATIONS folder exists
        If Not IO.Directory.Exists(strPath) Then
            ' create the default location
            IO.Directory.CreateDirectory(strPath)
        End If
        ' add folder name to Path
        strPath = System.IO.Path.Combine(strPath, "pc" & CN)
        ' check if the PC name folder exists
        If Not IO.Directory.Exists(strPath) Then
        Else
            strPath = System.IO.Path.Combine(strPath, "Properties")
            strFile = "COMPUTER NAME: " & PCStn.ComputerName & vbCrLf
            strFile &= "PRODUCT NUMBER: " & PCStn.ProductNumber & vbCrLf
            strFile &= "SERIAL NUMBER: " & PCStn.SerialNumber & vbCrLf
            strFile &= "DATE NUMBER: " & PCStn.DateNumber & vbCrLf
            strFile &= "VERSION NUMBER: " & PCStn.VersionNumber & vbCrLf
            strFile &= "CLIENT NUMBER: " & PCStn.ClientNumber & vbCrLf
            strFile &= "FIRST NAME: " & PCStn.FirstName & vbCrLf
            strFile &= "LAST NAME: " & PCStn.LastName & vbCrLf
            ' As in the Extreme writer, there is no space after the colon; the reader's trim makes
            ' this harmless.
            strFile &= "COMPANY NAME:" & PCStn.CompanyName & vbCrLf
            strFile &= "REGISTER DATE: " & PCStn.RegisterDate & vbCrLf
            strFile &= "ENABLE ID ENTRY: " & CStr(PCStn.EnableIDEntry) & vbCrLf
            strFile &= "ENABLE IN OUT: " & CStr(PCStn.EnableInOut) & vbCrLf
            strFile &= "ENABLE KEYPAD: " & CStr(PCStn.EnableKeypad) & vbCrLf
            strFile &= "ENABLE MINIMIZE: " & CStr(PCStn.EnableMinimize) & vbCrLf
            strFile &= "ENABLE ONSTARTUP: " & CStr(PCStn.EnableOnStartup) & vbCrLf
            strFile &= "ENABLE VIEW TRANS: " & CStr(PCStn.EnableViewTransactions) & vbCrLf
            strFile &= "ENABLE HOURS DISPLAY: " & CStr(PCStn.EnableHoursDisplay) & vbCrLf
            strFile &= "ENABLE LOCATION: " & CStr(PCStn.EnableLocation) & vbCrLf
            strFile &= "ENABLE PASSWORD: " & CStr(PCStn.EnablePassword) & vbCrLf
            strFile &= "SECURE: " & CStr(PCStn.Secure) & vbCrLf
            strFile &= "HOTKEY: " & CStr(PCStn.HotKey) & vbCrLf
            strFile &= "LOCATION: " & PCStn.Location & vbCrLf
            strFile &= "CLOCK NAME: " & PCStn.Name & vbCrLf
            strFile &= "DWP: " & PCStn.Password & vbCrLf
            strFile &= "SOFTWARE VERSION: " & PCStn.SoftwareVersion & vbCrLf
            tpWriteSecureFile(strPath, strFile)
            bResult = True
        End If
        Return bResult
    End Function
    ''' <summary>
    ''' Reads V&lt;serial&gt;\Properties into VStn, changing only the fields whose keys appear in
    ''' the file and leaving the rest as they were. It returns True whenever the file exists, even
    ''' if no line matched, and False when it is missing.
    ''' </summary>
    Public Function GetBririniaCloudProperties(ByRef VStn As BririniaStnRec) As Boolean
        Dim strNewPath As String
        Dim bResult As Boolean = False
        Dim strSN As String
        ' The trim makes a serial with stray spaces resolve to the same folder the writer created.
        strSN = VStn.SN.Replace("4520-", "")
        strSN = strSN.Trim
        ' add file name to Path
        strNewPath = System.IO.Path.Combine(tpCloudPath.BririniaPath, "V" & strSN & "\Properties")
        If IO.File.Exists(strNewPath) = True Then
            ' read the properties file and load up VStn
            Dim strProperty As String
            Dim strValue As String
            Dim strData As String()
            ' The result is treated as one string per line; the loop assumes it is a non-null
            ' array.
            strData = tpReadSecureFile(strNewPath)
            For x As Integer = 0 To strData.GetUpperBound(0)
                ' Each line has its own Try, so a line that fails (for example a CBool on text
                ' that is not "True" or "False") is skipped and the remaining lines still load.
                Try
                    ' Only the first colon splits key from value, so values that contain colons,
                    ' such as times or MAC addresses, keep their full text.
                    Dim nIndex As Integer = strData(x).IndexOf(":")
                    ' A line with no colon (-1) or starting with a colon (0) is skipped. Keys that
                    ' match no Case below are ignored.
                    If nIndex > 0 Then
                        strProperty = strData(x).Substring(0, nIndex)
                        strProperty = strProperty.Trim
                        strValue = strData(x).Substring(nIndex + 1)
                        strValue = strValue.Trim
                        Select Case strProperty
                            Case "NAME"
                                VStn.Name = strValue
                            Case "COMPANY NAME"
                                VStn.CompanyName = strValue
                            Case "SERIAL NUMBER"
                                ' Overwrites the serial in the record with the one stored in the
                                ' file.
                                VStn.SN = strValue
                            Case "VERSION"
                                VStn.Version = strValue
                            Case "MFG DATE"
                                VStn.MfgDate = strValue
                            Case "LAST IMPORT"
                                VStn.LastImportDate = strValue
                            Case "LOCATION"
                                VStn.Location = strValue
                            Case "LOCATION ENABLED"
                                VStn.LocationEnable = CBool(strValue)
                            Case "DHCP ENABLED"
                                VStn.DHCPEnabled = CBool(strValue)
                            Case "ETHERNET ENABLED"
                                VStn.EthernetEnabled = CBool(strValue)
                            Case "IPADDRESS"
                                VStn.IPAddress = strValue
                            Case "MAC ADDRESS"
                                VStn.MACAddress = strValue
                            Case "DWP"
                                VStn.Password = strValue
                            Case "SUBNET MASK"
                                VStn.SubnetMask = strValue
                            Case "SYNC ENABLED"
                                VStn.SyncEnabled = CBool(strValue)
                            Case "SYNC INTERVAL"
                                VStn.SyncInterval = CBool(strValue)
                        End Select
                    End If
                Catch
                End Try
            Next
            Return True
        End If
        Return bResult
    End Function
    ''' <summary>
    ''' Reads pc&lt;ComputerName&gt;\Properties into PStn. It returns False if the PC folder or the
    ''' file is missing, and True once the file has been read. Unlike the Bririnia reader, nothing
    ''' here is wrapped in Try, so one bad Boolean value throws out of the function and leaves PStn
    ''' partly filled.
    ''' </summary>
    Public Function GetPCClockCloudProperties(ByVal ComputerName As String, ByRef PStn As PCStnRec) As Boolean
        Dim strPath As String
        Dim bResult As Boolean = False
        If Not IO.Directory.Exists(tpCloudPath.PCPath) Then
            Return False
        End If
        ' add file name to Path
        strPath = System.IO.Path.Combine(tpCloudPath.PCPath, "pc" & ComputerName & "\Properties")
        If IO.File.Exists(strPath) = True Then
            ' read the properties file and load up PStn
            Dim strProperty As String
            Dim strValue As String
            Dim strData As String()
            strData = tpReadSecureFile(strPath)
            For x As Integer = 0 To strData.GetUpperBound(0)
                Dim nIndex As Integer = strData(x).IndexOf(":")
                ' Requires a key of at least two characters before the colon, which every key
                ' written by tpWritePCPropertiesFile has.
                If nIndex > 1 Then
                    strProperty = strData(x).Substring(0, nIndex)
                    strProperty = strProperty.Trim
                    strValue = strData(x).Substring(nIndex + 1)
                    strValue = strValue.Trim
                    Select Case strProperty
                        Case "COMPUTER NAME"
                            PStn.ComputerName = strValue
                        Case "PRODUCT NUMBER"
                            PStn.ProductNumber = strValue
                        Case "SERIAL NUMBER"
                            PStn.SerialNumber = strValue
                        Case "DATE NUMBER"
                            PStn.DateNumber = strValue
                        Case "VERSION NUMBER"
                            PStn.VersionNumber = strValue
                        Case "CLIENT NUMBER"
                            PStn.ClientNumber = strValue

                        Case "FIRST NAME"
                            PStn.FirstName = strValue
                        Case "LAST NAME"
                            PStn.LastName = strValue
                        Case "COMPANY NAME"
                            PStn.CompanyName = strValue
                        Case "REGISTER DATE"
                            ' A register date that IsDate cannot parse is replaced with the
                            ' current date and time as text, so the field is never left holding an
                            ' unparseable value.
                            If Not IsDate(strValue) Then
                                PStn.RegisterDate = CStr(Now())
                            Else
                                PStn.RegisterDate = strValue
                            End If
                        Case "ENABLE ID ENTRY"
                            PStn.EnableIDEntry = CBool(strValue)
                        Case "ENABLE IN OUT"
                            PStn.EnableInOut = CBool(strValue)
                        Case "ENABLE KEYPAD"
                            PStn.EnableKeypad = CBool(strValue)
                        Case "ENABLE MINIMIZE"
                            PStn.EnableMinimize = CBool(strValue)
                        Case "ENABLE PASSWORD"
                            PStn.EnablePassword = CBool(strValue)
                        Case "ENABLE VIEW TRANS"
                            PStn.EnableViewTransactions = CBool(strValue)
                        Case "ENABLE HOURS DISPLAY"
                            PStn.EnableHoursDisplay = CBool(strValue)
                            ' test added to correct blank database field
                        Case "ENABLE LOCATION"
                            ' A blank value gives False, where CBool("") would throw. For example,
                            ' "ENABLE LOCATION:" yields strValue "", and the flag stays False.
                            PStn.EnableLocation = False
                            If strValue <> "" Then PStn.EnableLocation = CBool(strValue)
                        Case "LOCATION"
                            PStn.Location = strValue
                        Case "CLOCK NAME"
                            PStn.Name = strValue
                        Case "DWP"
                            PStn.Password = strValue
                        Case "SOFTWARE VERSION"
                            PStn.SoftwareVersion = strValue
                        Case "SECURE"
                            PStn.Secure = CBool(strValue)
                    End Select
                End If
            Next
            bResult = True
        End If
        Return bResult
    End Function
    ''' <summary>
    ''' Reads X&lt;serial&gt;\Properties into XStn. It returns False if the base folder or the file
    ''' is missing, or if the file yields no lines. Values are trimmed field by field instead of
    ''' once per line.
    ''' </summary>
    Public Function GetExtremeCloudProperties(ByRef XStn As ExtremeStnRec) As Boolean
        Dim strPath As String
        Dim bResult As Boolean = False
        If Not IO.Directory.Exists(tpCloudPath.ExtremePath) Then
            Return False
        End If
        Dim strSN As String
        ' The same "2830-" removal as in tpWriteExtremePropertiesFile, so both resolve to the same
        ' folder. This reader does not trim the serial.
        strSN = XStn.SN.Replace("2830-", "")
        ' add file name to Path
        strPath = System.IO.Path.Combine(tpCloudPath.ExtremePath, "X" & strSN & "\Properties")
        If IO.File.Exists(strPath) = True Then
            ' read the properties file and load up XStn
            Dim strProperty As String
            Dim strValue As String
            Dim strData As String()
            strData = tpReadSecureFile(strPath)
            ' An empty read falls through to return False, so an empty file is treated the same as
            ' a missing one.
            If strData.Length > 0 Then
                For x As Integer = 0 To strData.GetUpperBound(0)
                    Dim nIndex As Integer = strData(x).IndexOf(":")
                    If nIndex > 0 Then
                        strProperty = strData(x).Substring(0, nIndex)
                        strProperty = strProperty.Trim
                        strValue = strData(x).Substring(nIndex + 1)
                        Select Case strProperty
                            Case "SERIAL NUMBER"
                                XStn.SN = strValue.Trim
                            Case "NAME"
                                XStn.Name = strValue.Trim
                            Case "COMPANY NAME"
                                XStn.CompanyName = strValue.Trim
                            Case "LOCATION"
                                XStn.Location = strValue.Trim
                            Case "VERSION"
                                XStn.Version = strValue.Trim
                            Case "MFG DATE"
                                XStn.MfgDate = strValue.Trim
                            Case "RESET DATE"
                                XStn.ResetDate = strValue.Trim
                            Case "LAST IMPORT"
                                XStn.LastImportdate = strValue.Trim
                            Case "HEAD"
                                ' CInt throws on blank or non-numeric text, and there is no Try
                                ' here, so one bad HEAD or TAIL line stops the read.
                                XStn.Head = CInt(strValue.Trim)
                            Case "TAIL"
                                XStn.Tail = CInt(strValue.Trim)
                        End Select
                    End If
                Next
                Return True
            End If
        End If

        Return bResult
    End Function
    ''' <summary>
    ''' Reads tap&lt;serial&gt;\Properties into TapStn, using the same first-colon split as the
    ''' other readers. It returns False if the base folder or the file is missing, and True
    ''' otherwise.
    ''' </summary>
    Public Function GetTapCloudProperties(ByRef TapStn As TapStnRec) As Boolean
        Dim strPath As String
        Dim bResult As Boolean = False
        If Not IO.Directory.Exists(tpCloudPath.TapPath) Then
            Return False
        End If
        Dim strSN As String
        ' The "2880-" prefix is removed to name the folder, matching tpWriteTapPropertiesFile.
        strSN = TapStn.SN.Replace("2880-", "")
        ' add file name to Path
        strPath = System.IO.Path.Combine(tpCloudPath.TapPath, "tap" & strSN & "\Properties")
        If IO.File.Exists(strPath) = True Then
            ' read the properties file and load up TapStn
            Dim strProperty As String
            Dim strValue As String
            Dim strData As String()
            strData = tpReadSecureFile(strPath)
            For x As Integer = 0 To strData.GetUpperBound(0)
                Dim nIndex As Integer = strData(x).IndexOf(":")
                If nIndex > 0 Then
                    strProperty = strData(x).Substring(0, nIndex)
                    strProperty = strProperty.Trim
                    strValue = strData(x).Substring(nIndex + 1)
                    Select Case strProperty
                        Case "SERIAL NUMBER"
                            TapStn.SN = strValue.Trim
                        Case "NAME"
                            TapStn.Name = strValue.Trim
                        Case "COMPANY NAME"
                            TapStn.CompanyName = strValue.Trim
                        Case "VERSION"
                            TapStn.Version = strValue.Trim
                        Case "MFG DATE"
                            TapStn.MfgDate = strValue.Trim
                        Case "LOCATION"
                            TapStn.Location = strValue.Trim
                        Case "ENABLE LOCATION"
                            TapStn.EnableLocation = CBool(strValue.Trim)
                        Case "SECURE"
                            ' The file key SECURE maps to the SecureTrans field.
                            TapStn.SecureTrans = CBool(strValue.Trim)
                        Case "SYNC TIME"
                            TapStn.SyncTime = CBool(strValue.Trim)
                        Case "ENABLE PASSWORD"
                            TapStn.EnablePassword = CBool(strValue.Trim)
                    End Select
                End If
            Next
            Return True
        End If

        Return bResult
    End Function
    ''' <summary>
    ''' Writes the Tap record to tap&lt;serial&gt;\Properties, creating the base folder and the
    ''' station folder if needed. Any exception is caught and dropped, and being a Sub it returns
    ''' nothing, so a caller cannot tell whether the write happened.
    ''' </summary>
    Public Sub tpWriteTapPropertiesFile(ByVal TapStation As TapStnRec)
        Try
            If Not IO.Directory.Exists(tpCloudPath.TapPath) Then
                IO.Directory.CreateDirectory(tpCloudPath.TapPath)
            End If
            Dim strPath As String
            Dim strFile As String
            Dim strSN As String = TapStation.SN.Replace("2880-", "")
            strPath = System.IO.Path.Combine(tpCloudPath.TapPath, "tap" & strSN)
            If Not IO.Directory.Exists(strPath) Then
                IO.Directory.CreateDirectory(strPath)
            End If
            ' Unlike the other writers, this joins by concatenation rather than Path.Combine; the
            ' result is the same because strPath came from Combine and does not end with "\".
            strPath &= "\Properties"
            strFile = ""
            strFile &= "SERIAL NUMBER: " & TapStation.SN & "-" & TapStation.SN & vbCrLf
            strFile &= "NAME: " & TapStation.Name & vbCrLf
            strFile &= "COMPANY NAME: " & TapStation.CompanyName & vbCrLf
            strFile &= "VERSION: " & TapStation.Version & vbCrLf
            strFile &= "MFG DATE: " & TapStation.MfgDate & vbCrLf
            strFile &= "ENABLE LOCATION: " & CStr(TapStation.EnableLocation) & vbCrLf
            strFile &= "LOCATION: " & TapStation.Location & vbCrLf
            strFile &= "SECURE: " & CStr(TapStation.SecureTrans) & vbCrLf
            strFile &= "SYNC TIME: " & CStr(TapStation.SyncTime) & vbCrLf
            strFile &= "ENABLE PASSWORD: " & CStr(TapStation.EnablePassword) & vbCrLf
            tpWriteSecureFile(strPath, strFile)
        Catch ex As Exception
        End Try
    End Sub
End Module
