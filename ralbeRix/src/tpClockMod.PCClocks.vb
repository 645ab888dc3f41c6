' Keeps PC clock licensing and settings in step between a cloud folder and the network database
' table, and loads one device record by serial number. UpdateNetworkPCCloudLicenses reads the
' comma-separated "PCL" list in tpCloudPath.PCPath, adds or upgrades database rows from it, then
' rewrites that list from the database. It uses tpFillRowWithProperties to copy each clock's cloud
' properties into a new row, and GetPCSNFromDatabase to rebuild each license string.
' UpdateNetworkWithCloudPCClocks walks the "pc<name>" folders. Where a clock's cloud properties
' can be read they overwrite the database row; where they can't, the database row is written back
' to the cloud through the shared tpPC record.
Imports Microsoft.VisualBasic.FileIO


Partial Module tpClockMod


#Region "PC ZalvaRex Clocks"

    ''' <summary>
    ''' Each "PCL" line is read as "ComputerName,Product-Serial-Date-Version-Client", for example
    ''' "FRONTDESK,Eval-123-D-5-7". The database is only ever added to or upgraded from Eval to
    ''' licensed here, never downgraded. After that, the file is always replaced with one line per
    ''' database row.
    ''' </summary>
    Sub UpdateNetworkPCCloudLicenses()
        'Let's make sure that the tblLogin (Network Database) is correct with the licensing data in the dropbox network folder
        Dim g As New alvovexNetworkTableAdapters.tbl2700TableAdapter
        'First we need our data table
        Dim dt As DataTable
        ' With no cloud PC folder, neither the database nor the "PCL" file is touched.
        If Not IO.Directory.Exists(tpCloudPath.PCPath) Then Exit Sub
        Dim pcf() As String
        Dim LineString As String
        Dim pcl As String = IO.Path.Combine(tpCloudPath.PCPath, "PCL")
        If IO.File.Exists((pcl)) Then
            pcf = IO.File.ReadAllLines(pcl)
            Dim s() As String
            Dim pcs() As String
            ' Each line is handled on its own, and a changed row is saved with g.Update right
            ' away, so rows saved on earlier lines are kept if a later line throws.
            For I = 0 To pcf.GetUpperBound(0)
                ' s(0) is the computer name and s(1) the dash-separated license string; a line
                ' with no comma gives no s(1).
                s = pcf(I).Split(",")
                LineString = s(0)
                If Not LineString.Trim = "" Then 'fix bug if empty line in file
                    Try
                        dt = g.GetDataByComputerName(LineString)
                    Catch : End Try
                    ' Rows are keyed by computer name. No row means insert, one row means
                    ' reconcile, and more than one row is left alone.
                    Select Case dt.Rows.Count
                        Case 0
                            'If there is not a record in the SQL table, read the data file and add one.
                            Dim nr As DataRow
                            ' An Eval entry is always inserted, without any license validation.
                            If s(1).Contains("Eval") Then
                                Dim registerdate As Date = DecypherRegDate(s(1))
                                ' DateDiff counts whole days, so an entry registered 31 or more
                                ' days ago gets DateNumber "Ex"; at exactly 30 days the date part
                                ' pcs(2) is still stored.
                                If DateDiff(DateInterval.Day, registerdate, Now) > 30 Then
                                    nr = dt.NewRow
                                    pcs = s(1).Split("-")
                                    nr("ComputerName") = LineString
                                    nr("ProductNumber") = "Eval"
                                    nr("SerialNumber") = pcs(1)
                                    nr("DateNumber") = "Ex"
                                    nr("VersionNumber") = pcs(3)
                                    nr("ClientNumber") = pcs(4)
                                    nr("RegisterDate") = registerdate
                                    ' Run after the license fields are set, so when the clock's
                                    ' cloud properties load, their RegisterDate replaces the
                                    ' decoded date assigned above (or Now if that value is not a
                                    ' date).
                                    tpFillRowWithProperties(nr, LineString)
                                    dt.Rows.Add(nr)
                                    g.Update(dt)
                                Else
                                    nr = dt.NewRow
                                    pcs = s(1).Split("-")
                                    nr("ComputerName") = LineString
                                    nr("ProductNumber") = "Eval"
                                    nr("SerialNumber") = pcs(1)
                                    nr("DateNumber") = pcs(2)
                                    nr("VersionNumber") = pcs(3)
                                    nr("ClientNumber") = pcs(4)
                                    nr("RegisterDate") = registerdate
                                    tpFillRowWithProperties(nr, LineString)
                                    dt.Rows.Add(nr)
                                    g.Update(dt)
                                End If

                            Else
                                ' A non-Eval entry is inserted only if tpValidatePCSerialNumber
                                ' returns exactly "Valid" and tpCheckIfPCLicenseIsUsed returns
                                ' True; otherwise the line is skipped.
                                If tpValidatePCSerialNumber(s(1)) = "Valid" Then
                                    If tpCheckIfPCLicenseIsUsed(s(1)) Then
                                        nr = dt.NewRow
                                        pcs = s(1).Split("-")
                                        nr("ComputerName") = LineString
                                        nr("ProductNumber") = pcs(0)
                                        nr("SerialNumber") = pcs(1)
                                        nr("DateNumber") = pcs(2)
                                        nr("VersionNumber") = pcs(3)
                                        nr("ClientNumber") = pcs(4)
                                        tpFillRowWithProperties(nr, LineString)
                                        dt.Rows.Add(nr)
                                        g.Update(dt)
                                    End If
                                End If
                            End If
                        Case 1
                            'If there is a record in the SQL table, evaluate how it needs to be modified
                            'If the SQL data is Eval
                            If dt.Rows(0).Item("ProductNumber") = "Eval" And s(1).Contains("Eval") Then
                                Dim registerdate As Date = dt.Rows(0).Item("RegisterDate")
                                If DateDiff(DateInterval.Day, registerdate, Now) > 30 Then
                                    dt.Rows(0).Item("DateNumber") = "Ex"
                                    g.Update(dt)
                                End If
                            End If

                            ' The three checks run in order against the same row, so an Eval row
                            ' upgraded here has ProductNumber pcs(0) when the next check runs. A
                            ' licensed row paired with a licensed file entry is never changed.
                            If dt.Rows(0).Item("ProductNumber") = "Eval" And Not s(1).Contains("Eval") Then
                                If tpValidatePCSerialNumber(s(1)) = "Valid" Then
                                    If tpCheckIfPCLicenseIsUsed(s(1)) Then
                                        'Change data to licensed data
                                        pcs = s(1).Split("-")
                                        dt.Rows(0).Item("ProductNumber") = pcs(0)
                                        dt.Rows(0).Item("SerialNumber") = pcs(1)
                                        dt.Rows(0).Item("DateNumber") = pcs(2)
                                        dt.Rows(0).Item("VersionNumber") = pcs(3)
                                        dt.Rows(0).Item("ClientNumber") = pcs(4)
                                        g.Update(dt)
                                    End If
                                End If
                            End If

                            If dt.Rows(0).Item("ProductNumber") <> "Eval" And s(1).Contains("Eval") Then
                                'This should not really happen, but if SQL data shows a license, and the file shows evaluating, do nothing.
                            End If

                        ' Duplicate rows for one computer name get no change from this routine.
                        Case Is > 1
                            'Chaos & Mayhem!!!
                    End Select
                End If
            Next
            'Finally after licensing is updated, update the datafile with the licensing data from the SQL data
            dt = g.GetData
            Dim s1 As String = ""
            For I = 0 To dt.Rows.Count - 1
                With dt.Rows(I)
                    ' Lines are joined with CRLF, so the file ends with a trailing line break.
                    s1 &= .Item("ComputerName") & "," & GetPCSNFromDatabase(dt.Rows(I)) & vbCrLf
                End With
            Next
            ' WriteAllText replaces the file, so any lines not matched in the database are
            ' dropped.
            IO.File.WriteAllText(pcl, s1)
        Else
            ' With no "PCL" file present, one is created from the database in the same format.
            Dim s1 As String = ""
            dt = g.GetData
            For I = 0 To dt.Rows.Count - 1
                With dt.Rows(I)
                    s1 &= .Item("ComputerName") & "," & GetPCSNFromDatabase(dt.Rows(I)) & vbCrLf
                End With
            Next
            IO.File.WriteAllText(pcl, s1)
        End If
    End Sub
    ''' <summary>
    ''' Only a true return from GetPCClockCloudProperties loads the clock's settings into r, which
    ''' is late-bound, so the column names are checked only at run time. False is returned only when
    ''' the "pc&lt;CN&gt;" folder is missing, and then r is untouched. If the properties fail to
    ''' load, True is still returned with r unchanged.
    ''' </summary>
    Function tpFillRowWithProperties(ByRef r As Object, CN As String) As Boolean
        'This routine fills the PC data table from the records stored in the cloud
        Dim pcf As String
        Dim p As PCStnRec
        Dim Result As Boolean = True
        pcf = IO.Path.Combine(tpCloudPath.PCPath, "pc" & CN)
        If Not IO.Directory.Exists(pcf) Then Return False
        p = New PCStnRec
        If GetPCClockCloudProperties(CN, p) Then
            r("ComputerName") = p.ComputerName
            r("FirstName") = p.FirstName
            r("LastName") = p.LastName
            r("CompanyName") = p.CompanyName
            ' A RegisterDate that is not a date falls back to Now, so the column always gets a
            ' date.
            If IsDate(p.RegisterDate) Then
                r("RegisterDate") = p.RegisterDate
            Else
                r("RegisterDate") = Now
            End If
            r("EnableIDEntry") = p.EnableIDEntry
            r("EnableInOut") = p.EnableInOut
            r("EnableKeypad") = p.EnableKeypad
            r("EnableMinimize") = p.EnableMinimize
            r("EnablePassword") = p.EnablePassword
            r("EnableViewTransactions") = p.EnableViewTransactions
            r("EnableHoursDisplay") = p.EnableHoursDisplay
            r("EnableLocation") = p.EnableLocation
            r("EnableOnStartup") = p.EnableOnStartup
            r("Location") = p.Location
            r("ClockName") = p.Name
            r("HotKey") = p.HotKey
            r("Password") = p.Password
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Builds "Product-Serial-Date-Version-Client" from a row. For Eval rows the date part is
    ''' always EncryptDate of RegisterDate (or Now if that is not a date), so a stored "Ex" never
    ''' reaches the "PCL" file.
    ''' </summary>
    Function GetPCSNFromDatabase(r As Data.DataRow) As String
        Dim datenumber As String = r("DateNumber")
        If r("ProductNumber") = "Eval" Then
            datenumber = r("RegisterDate")
            Dim dt As Date
            If Not IsDate(datenumber) Then dt = Now Else dt = datenumber
            datenumber = EncryptDate(dt)
        End If
        Dim s As String = r.Item("ProductNumber") & "-" & r.Item("SerialNumber") & "-" & datenumber & "-" & r.Item("VersionNumber") & "-" & r.Item("ClientNumber")
        Return s
    End Function
    ''' <summary>
    ''' When a clock's properties can be read, the cloud copy overwrites the database row. When they
    ''' can't but a row exists, the row is written out as the clock's properties file. A folder with
    ''' neither is skipped.
    ''' </summary>
    Sub UpdateNetworkWithCloudPCClocks()
        'This routine check the PC directories in dropbox and updates the network database accordingly
        If Not IO.Directory.Exists(tpCloudPath.PCPath) Then Exit Sub 'We need to be sure that PC clocks are stored in the cloud.  If not, forget it.
        ' Only direct subfolders whose names start with "pc" are treated as clocks.
        Dim pcf() As String = IO.Directory.GetDirectories(tpCloudPath.PCPath, "pc*")
        Dim n As Integer
        Dim CN As String
        Dim dt As DataTable
        Dim s As String
        Dim p As PCStnRec
        p = New PCStnRec
        For I = 0 To pcf.GetUpperBound(0)
            s = pcf(I)
            ' n is the offset where the folder name starts. For "C:\Cloud\PC\pcFRONT" the name is
            ' 7 of the 19 characters, so n is 12, and Substring(14) drops the "pc" prefix and
            ' gives "FRONT".
            n = pcf(I).Length - IO.Path.GetFileName(pcf(I)).Length
            CN = pcf(I).Substring(n + 2)
            ' This uses the module-level taPC, not a local adapter as in
            ' UpdateNetworkPCCloudLicenses.
            dt = taPC.GetDataByComputerName(CN)
            If dt.Rows.Count > 0 Then 'Update data from the Clock.properties file


                Dim r As DataRow = dt.Rows(0)
                r("ComputerName") = CN
                ' The license fields come from the cloud too, so here a license can change in
                ' either direction; EnableOnStartup and HotKey are not copied in this branch.
                If GetPCClockCloudProperties(CN, p) Then
                    r("FirstName") = p.FirstName
                    r("LastName") = p.LastName
                    r("CompanyName") = p.CompanyName
                    ' An invalid cloud date is stored as Jan 1, 2000, unlike
                    ' tpFillRowWithProperties, which uses Now.
                    If Not IsDate(p.RegisterDate) Then p.RegisterDate = "Jan 1, 2000"
                    r("RegisterDate") = p.RegisterDate
                    r("ProductNumber") = p.ProductNumber
                    r("SerialNumber") = p.SerialNumber
                    r("DateNumber") = p.DateNumber
                    r("VersionNumber") = p.VersionNumber
                    r("ClientNumber") = p.ClientNumber
                    r("EnableIDEntry") = p.EnableIDEntry
                    r("EnableInOut") = p.EnableInOut
                    r("EnableKeypad") = p.EnableKeypad
                    r("EnableMinimize") = p.EnableMinimize
                    r("EnablePassword") = p.EnablePassword
                    r("EnableViewTransactions") = p.EnableViewTransactions
                    r("EnableHoursDisplay") = p.EnableHoursDisplay
                    r("EnableLocation") = p.EnableLocation
                    r("Location") = p.Location
                    r("ClockName") = p.Name
                    r("Password") = p.Password
                    ' Failed saves are ignored and the loop goes on to the next folder.
                    Try
                        taPC.Update(dt)
                    Catch ex As Exception
                    End Try
                Else

                    ' tpPC is a shared module-level record that is filled field by field from the
                    ' row and then written as this clock's properties file.
                    tpPC.ComputerName = CN
                    tpPC.ProductNumber = r("ProductNumber")
                    tpPC.SerialNumber = r("SerialNumber")
                    tpPC.DateNumber = r("DateNumber")
                    tpPC.VersionNumber = r("VersionNumber")
                    tpPC.ClientNumber = r("ClientNumber")
                    tpPC.FirstName = r("FirstName")
                    tpPC.LastName = r("LastName")
                    tpPC.CompanyName = r("CompanyName")
                    tpPC.RegisterDate = r("RegisterDate")
                    tpPC.EnableIDEntry = r("EnableIDEntry")
                    tpPC.EnableInOut = r("EnableInOut")
                    tpPC.EnableKeypad = r("EnableKeypad")
                    tpPC.EnableOnStartup = r("EnableOnStartup")
                    tpPC.EnableViewTransactions = r("EnableViewTransactions")
                    tpPC.EnableHoursDisplay = r("EnableHoursDisplay")
                    tpPC.EnableLocation = r("EnableLocation")
                    tpPC.EnablePassword = r("EnablePassword")
                    tpPC.EnableMinimize = r("EnableMinimize")
                    ' Password is the only column here with a DBNull check; it becomes an empty
                    ' string.
                    tpPC.Password = If(IsDBNull(r("Password")), "", r("Password"))
                    tpPC.Secure = r("SecureTransactions")
                    tpPC.HotKey = r("HotKey")
                    tpPC.Location = r("Location")
                    tpPC.Name = r("ClockName")
                    tpWritePCPropertiesFile(CN, tpPC)
                End If
            Else    'No row in database table, add it
                Dim r As DataRow = dt.NewRow
                ' A new row is added only when the cloud properties load; otherwise nothing is
                ' stored for this folder.
                If GetPCClockCloudProperties(CN, p) Then
                    r("ComputerName") = p.ComputerName
                    r("ProductNumber") = p.ProductNumber
                    r("SerialNumber") = p.SerialNumber
                    r("DateNumber") = p.DateNumber
                    r("VersionNumber") = p.VersionNumber
                    r("ClientNumber") = p.ClientNumber
                    r("FirstName") = p.FirstName
                    r("LastName") = p.LastName
                    r("CompanyName") = p.CompanyName
                    r("RegisterDate") = p.RegisterDate
                    r("EnableIDEntry") = p.EnableIDEntry
                    r("EnableInOut") = p.EnableInOut
                    r("EnableKeypad") = p.EnableKeypad
                    r("EnableMinimize") = p.EnableMinimize
                    r("EnablePassword") = p.EnablePassword
                    r("EnableViewTransactions") = p.EnableViewTransactions
                    r("EnableHoursDisplay") = p.EnableHoursDisplay
                    r("EnableLocation") = p.EnableLocation
                    r("Location") = p.Location
                    r("ClockName") = p.Name
                    r("Password") = p.Password
                    dt.Rows.Add(r)
                    Try
                        taPC.Update(dt)
                    Catch ex As Exception
                    End Try
                End If
            End If


        Next
    End Sub

#End Region

    ''' <summary>
    ''' Returns True and overwrites Vstn's fields from the first matching row; with no match Vstn is
    ''' left as passed and False is returned.
    ''' </summary>
    Function FillVRecFromDB(ByRef Vstn As BririniaStnRec) As Boolean
        'This fills the BririniaStnRec
        Dim vdt As DataTable
        Dim r As DataRow
        Dim Result As Boolean = False
        ' Every "4520-" is removed and then one is prefixed, so "123" and "4520-123" both become
        ' "4520-123", and "4520-4520-9" becomes "4520-9".
        Dim vsn As String = Vstn.SN.Replace("4520-", "")
        vsn = "4520-" & vsn
        ' This uses the module-level taBririnia, which must be assigned before the call.
        vdt = taBririnia.GetDataBySN(vsn)
        If vdt.Rows.Count > 0 Then
            r = vdt.Rows(0)
            Vstn.Name = r("LogicalName")
            Vstn.SN = r("SerialNumber")
            Vstn.CompanyName = r("CompanyName")
            Vstn.LastImportDate = r("LastImportDateTime")
            If IsDBNull(r("Gateway")) Then Vstn.Gateway = "0.0.0.0" Else Vstn.Gateway = r("Gateway")
            Vstn.SyncEnabled = r("Sync_Enabled")
            Vstn.SyncInterval = r("Sync_Interval")
            Vstn.Version = r("FirmwareVersion")
            Vstn.MACAddress = r("MACAddress")
            Vstn.MfgDate = r("MfgDateTime")
            Vstn.Password = r("Password")
            Vstn.DHCPEnabled = r("DHCP_Enabled")
            Vstn.IPAddress = r("IPAddress")
            Vstn.SubnetMask = r("SubnetMask")
            Vstn.EthernetEnabled = r("Ethernet_Enabled")
            If IsDBNull(r("Location")) Then Vstn.Location = "" Else Vstn.Location = r("Location")
            Vstn.LocationEnable = r("EnableLocation")

            Result = True
        End If
        Return Result
    End Function

End Module
