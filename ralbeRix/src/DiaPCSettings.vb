Imports System.Net.NetworkInformation
Imports System.IO

Public Class DiaPCSettings

    ''' <summary>
    ''' Holds the station's table from taPC, filled by LoadPCSettings through GetDataByComputerName
    ''' with the selected station's Number as the key.
    ''' </summary>
    Dim dtPC As DataTable

    ''' <summary>
    ''' Shared station properties. GetPCClockCloudProperties fills them during LoadPCSettings,
    ''' btnSave_Click overwrites them from the controls before writing the cloud file, and
    ''' btnLicense_Click hands them to the license flow through tpPC.
    ''' </summary>
    Dim PCstn As tpClockMod.PCStnRec

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dtPC As DataTable
        Dim rwPC As DataRow

        Dim PCName As String
        Dim UserName As String

        ' The selected station's Number is the key for the local table lookup, so it must match
        ' the stored ComputerName exactly.
        UserName = ClockStns(ClkIndex).Number

        ' Remote installations skip the local database entirely, and only the cloud or Refresh
        ' file step below runs for them.
        If Not tpSysInfo.Remote Then

            dtPC = taPC.GetDataByComputerName(UserName)

            ' If no row matches the station, nothing is written locally, but the cloud or Refresh
            ' step below still runs.
            If dtPC.Rows.Count > 0 Then

                rwPC = dtPC.Rows(0)

                rwPC("EnableIDEntry") = chkEnableID.Checked
                rwPC("EnableKeypad") = chkDisplayKeypad.Checked
                rwPC("ClockName") = txtClockName.Text
                rwPC("EnableLocation") = chkEnableLocation.Checked
                rwPC("Location") = cboxLocation.Text
                rwPC("EnablePassword") = chkEnablePassword.Checked
                rwPC("Password") = txtPassword.Text


                ' The columns above are assigned before this check. Returning here also skips
                ' taPC.Update, so a blank password leaves the database unchanged.
                If chkEnablePassword.Checked Then
                    If txtPassword.Text.Trim() = "" Then
                        MsgBox("Invalid Password Entry!", MsgBoxStyle.Exclamation)

                        ' Resetting DialogResult to None keeps a modal dialog from closing, so the
                        ' user can correct the password.
                        Me.DialogResult = Windows.Forms.DialogResult.None
                        Return

                    End If
                End If

                ' The stored flag is the inverse of the checkbox. A checked CSV box saves
                ' SecureTransactions as False.
                rwPC("SecureTransactions") = Not chkCSV.Checked


                rwPC = Nothing

                ' Update writes the modified row from dtPC back to the database. This is the only
                ' point where the local edits are persisted.
                taPC.Update(dtPC)

            End If

        End If

        '' if its a cloud clock, 
        '' update the PCL file in the cloud.
        If ClockStns(ClkIndex).Cloud Then
            ' Without the cloud PC folder the method returns before Me.Close, so the dialog stays
            ' open and no file is written.
            If Not IO.Directory.Exists(tpCloudPath.PCPath) Then
                Return
            End If

            PCstn.EnableIDEntry = chkEnableID.Checked
            PCstn.EnableKeypad = chkDisplayKeypad.Checked
            PCstn.EnableLocation = chkEnableLocation.Checked
            PCstn.EnablePassword = chkEnablePassword.Checked
            PCstn.Password = txtPassword.Text
            PCstn.Secure = Not chkCSV.Checked
            PCstn.Location = cboxLocation.Text
            PCstn.Name = txtClockName.Text

            ' A failed write also returns before Me.Close, leaving the dialog open with the user's
            ' edits still in place.
            If Not tpWritePCPropertiesFile(ClockStns(ClkIndex).Number, PCstn) Then
                Return

            End If

        Else

            ' Non-cloud stations get an empty file at Root\PC\<Number>\Refresh. Each missing
            ' folder level is created first, because WriteAllText does not create directories.
            PCName = IO.Path.Combine(TPDataPath.Root, "PC")

            If Not IO.Directory.Exists(PCName) Then
                IO.Directory.CreateDirectory(PCName)
            End If

            PCName = IO.Path.Combine(PCName, ClockStns(ClkIndex).Number)

            If Not IO.Directory.Exists(PCName) Then
                IO.Directory.CreateDirectory(PCName)
            End If


            PCName = IO.Path.Combine(PCName, "Refresh")

            ' WriteAllText overwrites any existing Refresh file, so repeated saves leave a single
            ' empty file.
            IO.File.WriteAllText(PCName, "")


        End If

        ' Reached only when no early return occurred, which means every required write succeeded.
        Me.Close()
    End Sub

    Private Sub DiaPCSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadPCSettings()

    End Sub

    ''' <summary>
    ''' Fills the form from one of two sources. Local installations read the database row and then,
    ''' for cloud stations, overlay the cloud icons. Remote installations read only the cloud
    ''' properties into PCstn. Both paths finish with the shared version and data-location block at
    ''' the end. btnLicense_Click calls this method again to refresh the form after licensing.
    ''' </summary>
    Public Sub LoadPCSettings()

        Dim PCUser As String
        Dim dtLocation As DataTable
        Dim rwPC As DataRow
        Dim Days As Int32

        Dim idx As Int32
        Dim LocationCloud() As String

        PCUser = ClockStns(ClkIndex).Number

        If Not tpSysInfo.Remote Then
            'Check to see if config info exists in local database. 
            dtLocation = taLocation.GetData()
            dtPC = taPC.GetDataByComputerName(PCUser)


            ' A missing row shows an error and closes the form, leaving the rest of it unfilled.
            If dtPC.Rows.Count > 0 Then

                rwPC = dtPC.Rows(0)


                '' load location into combobox
                cboxLocation.Items.Clear()
                ' A null Location becomes empty text, which later triggers selecting the first
                ' listed location.
                If IsDBNull(rwPC("Location")) Then
                    cboxLocation.Text = ""
                Else
                    cboxLocation.Text = rwPC("Location")
                End If

                lblSNText.Text = rwPC("ProductNumber") & "-" & rwPC("SerialNumber")

                ' Every control is made visible first, so only the expired case has to hide them
                ' again.
                chkEnableID.Visible = True
                chkDisplayKeypad.Visible = True
                txtClockName.Visible = True
                lblClockName.Visible = True
                gboxLocation.Visible = True
                gboxPassword.Visible = True

                ' Expiration codes as handled below: -1 means expired, 10000 means fully licensed,
                ' and any other positive value is the days remaining. For example, 12 shows
                ' "Expires in 12 Days" in red. A result of 0, or any other negative value, matches
                ' no case, so the label keeps the product-serial text and the icon is left
                ' unchanged.
                Days = tpPCExpirationDays(rwPC("ComputerName"))

                Select Case Days
                    Case -1
                        lblSNText.Text = "Evaluation Expired"
                        lblSNText.ForeColor = System.Drawing.Color.Red
                        chkEnableID.Visible = False
                        chkDisplayKeypad.Visible = False
                        txtClockName.Visible = False
                        lblClockName.Visible = False
                        gboxLocation.Visible = False
                        gboxPassword.Visible = False
                        btnLicense.Visible = True
                        picPC.Image = My.Resources.PC_Expired_Icon

                    Case 10000
                        btnLicense.Visible = False
                        lblSNText.Text = rwPC("ProductNumber") & "-" & rwPC("SerialNumber")
                        lblSNText.ForeColor = System.Drawing.Color.Black
                        picPC.Image = My.Resources.PC_Icon
                    Case Is > 0
                        lblSNText.Text = "Expires in " & Days & " Days"
                        lblSNText.ForeColor = System.Drawing.Color.Red
                        btnLicense.Visible = True
                        picPC.Image = My.Resources.PC_Eval_Icon
                End Select

                chkEnableID.Checked = rwPC("EnableIDEntry")
                chkDisplayKeypad.Checked = rwPC("EnableKeypad")
                ' A null ClockName falls back to the default name "PC Clock".
                If IsDBNull(rwPC("ClockName")) Then
                    txtClockName.Text = "PC Clock"
                Else
                    txtClockName.Text = rwPC("ClockName")
                End If

                ' Each row of the location table becomes one list entry, taken from its
                ' NameLocation column.
                For I As Int32 = 0 To dtLocation.Rows.Count - 1
                    cboxLocation.Items.Add(dtLocation.Rows(I).Item("NameLocation"))

                Next

                ' An empty saved location selects the first list entry, if there is one. Otherwise
                ' the saved text is applied again after the list was rebuilt.
                If cboxLocation.Text = "" Then
                    If cboxLocation.Items.Count > 0 Then cboxLocation.SelectedIndex = 0
                Else
                    cboxLocation.Text = rwPC("Location")
                End If

                cboxLocation.Enabled = True

                chkEnableLocation.Checked = rwPC("EnableLocation")
                chkEnablePassword.Checked = rwPC("EnablePassword")

                If IsDBNull(rwPC("Password")) Then
                    txtPassword.Text = ""
                Else
                    txtPassword.Text = rwPC("Password")
                End If

                ' Password visibility is set directly here as well, because assigning the same
                ' value to Checked does not raise CheckedChanged.
                If chkEnablePassword.Checked Then
                    txtPassword.Visible = True
                Else
                    txtPassword.Visible = False
                End If

                ' The inverse of the save mapping: SecureTransactions True leaves the CSV box
                ' unchecked.
                chkCSV.Checked = Not rwPC("SecureTransactions")

                If ClockStns(ClkIndex).Cloud Then

                    ' The result is ignored here. PCstn is loaded so that a later save or license
                    ' update starts from the current cloud values.
                    GetPCClockCloudProperties(PCUser, PCstn)

                    chkCSV.Visible = True

                    ' Days is reused to replace the local icons with the cloud variants, following
                    ' the same three cases.
                    Select Case Days
                        Case -1
                            picPC.Image = My.Resources.PC_Cloud_Expired_Icon
                        Case 10000
                            picPC.Image = My.Resources.PC_Cloud_Icon
                        Case Is > 0
                            picPC.Image = My.Resources.PC_Cloud_Eval_Icon
                    End Select

                Else
                    chkCSV.Visible = False
                End If

                lblNoTransText.Text = ClockStns(ClkIndex).NoOfTrans

                rwPC = Nothing

            Else
                MsgBox("Error Opening ZalvaRex PC Properties.", MsgBoxStyle.Exclamation)
                Me.Close()
                Return
            End If

        Else

            ' When the cloud properties cannot be read, the controls keep their designer defaults.
            ' Only the closing block below still runs.
            If GetPCClockCloudProperties(PCUser, PCstn) Then


                ' IsDBNull is kept here for symmetry with the database path, although the value is
                ' read from the record rather than a data row.
                If IsDBNull(PCstn.Location) Then
                    cboxLocation.Text = ""
                Else
                    cboxLocation.Text = PCstn.Location
                End If

                lblSNText.Text = PCstn.ProductNumber & "-" & PCstn.SerialNumber

                chkEnableID.Checked = PCstn.EnableIDEntry
                chkDisplayKeypad.Checked = PCstn.EnableKeypad

                txtClockName.Visible = True
                lblClockName.Visible = True
                gboxLocation.Visible = True
                gboxPassword.Visible = True

                chkCSV.Checked = Not PCstn.Secure

                ' The license string joins five parts with hyphens. Product P, serial S, date D,
                ' version V and client C give "P-S-D-V-C".
                Days = tpPCCloudExpirationDays(PCstn.ProductNumber & "-" & PCstn.SerialNumber _
                                               & "-" & PCstn.DateNumber & "-" & PCstn.VersionNumber _
                                               & "-" & PCstn.ClientNumber)

                Select Case Days
                    Case -1
                        lblSNText.Text = "Evaluation Expired"
                        lblSNText.ForeColor = System.Drawing.Color.Red
                        chkEnableID.Visible = False
                        chkDisplayKeypad.Visible = False
                        txtClockName.Visible = False
                        lblClockName.Visible = False
                        gboxLocation.Visible = False
                        gboxPassword.Visible = False
                        btnLicense.Visible = True
                        picPC.Image = My.Resources.PC_Cloud_Expired_Icon

                    Case 10000
                        btnLicense.Visible = False
                        lblSNText.Text = PCstn.ProductNumber & "-" & PCstn.SerialNumber
                        lblSNText.ForeColor = System.Drawing.Color.Black
                        picPC.Image = My.Resources.PC_Cloud_Icon
                    Case Is > 0
                        lblSNText.Text = "Expires in " & Days & " Days"
                        lblSNText.ForeColor = System.Drawing.Color.Red
                        btnLicense.Visible = True
                        picPC.Image = My.Resources.PC_Cloud_Eval_Icon
                End Select

                ' A blank or whitespace-only name falls back to "PC Clock". Otherwise the trimmed
                ' name is shown.
                If PCstn.Name.Trim() = "" Then
                    txtClockName.Text = "PC Clock"
                Else
                    txtClockName.Text = PCstn.Name.Trim()
                End If


                ' Load available locations. 

                LocationCloud = GetCloudLocations()
                cboxLocation.Items.Clear()

                ' fill the location lists with devide names. 

                For idx = 0 To LocationCloud.GetUpperBound(0)

                    cboxLocation.Items.Add(LocationCloud(idx))

                Next


                cboxLocation.Text = PCstn.Location


                If cboxLocation.Text = "" Then
                    If cboxLocation.Items.Count > 0 Then cboxLocation.SelectedIndex = 0
                Else
                    cboxLocation.Text = PCstn.Location
                End If

                ' In remote mode the list stays disabled, because chkEnableLocation_CheckedChanged
                ' only re-enables it on local installations.
                cboxLocation.Enabled = False


                chkEnableLocation.Checked = PCstn.EnableLocation
                chkEnablePassword.Checked = PCstn.EnablePassword

                If PCstn.EnablePassword Then
                    txtPassword.Visible = True
                Else
                    txtPassword.Visible = False
                End If

                lblNoTransText.Text = ClockStns(ClkIndex).NoOfTrans


            End If
        End If

        ' Runs after either branch and reads the cloud properties again, only to show the software
        ' version and cloud path. Non-cloud stations show the database path instead.
        If ClockStns(ClkIndex).Cloud Then
            GetPCClockCloudProperties(PCUser, PCstn)
            ' An empty or whitespace-only version is shown as "Unknown".
            If PCstn.SoftwareVersion.Trim() = "" Then
                lblVersionText.Text = "Unknown"
            Else
                lblVersionText.Text = PCstn.SoftwareVersion
            End If

            lblDataLocationText.Text = tpCloudPath.PCPath

            lblNoOfTrans.Visible = True
            lblNoTransText.Visible = True
            lblVersion.Visible = True
            lblVersionText.Visible = True
        Else
            lblDataLocationText.Text = TPDataPath.Database
            lblNoOfTrans.Visible = True
            lblNoTransText.Visible = True
            lblVersion.Visible = True
            lblVersionText.Visible = True
        End If


    End Sub

    Private Sub chkEnableLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableLocation.CheckedChanged

        ' On remote installations the checkbox does not change the list's enabled state, so it
        ' stays as LoadPCSettings left it.
        If Not tpSysInfo.Remote Then
            If chkEnableLocation.Checked Then
                cboxLocation.Enabled = True
            Else
                cboxLocation.Enabled = False
            End If
        End If

    End Sub

    Private Sub chkEnablePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnablePassword.CheckedChanged
        If chkEnablePassword.Checked Then
            lblPassword.Visible = True
            txtPassword.Visible = True
        Else
            lblPassword.Visible = False
            txtPassword.Visible = False
            ' Unchecking the password option also turns masking off, so the password shows in
            ' plain text if it is re-enabled.
            txtPassword.UseSystemPasswordChar = False
        End If
    End Sub

    Private Sub btnLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicense.Click


        Dim TPLic As DiaPCLicense
        ' tpPC is set from PCstn before the license dialog opens. Everything after OK reads and
        ' writes tpPC rather than PCstn.
        tpPC = PCstn
        TPLic = New DiaPCLicense()
        TPLic.ShowDialog()

        ' Cancel or close leaves the settings untouched, and only the dialog is disposed.
        If TPLic.DialogResult = Windows.Forms.DialogResult.OK Then

            ' Local installations push the new license to the network clocks, write the cloud file
            ' for cloud stations, refresh the database, and then reload this form.
            If Not tpSysInfo.Remote Then

                '' update the clock with the new lic info. 
                UpdateNetworkPCCloudLicenses()

                If ClockStns(ClkIndex).Cloud Then

                    tpWritePCPropertiesFile(ClockStns(ClkIndex).Number, tpPC)
                End If

                ''Update the local database info. 
                UpdateNetworkWithCloudPCClocks()

                '' this loads the upadted info into this form. 
                LoadPCSettings()

            Else

                GetPCClockCloudProperties(ClockStns(ClkIndex).Number, tpPC)

                If Not IO.Directory.Exists(tpCloudPath.PCPath) Then
                    Return
                End If

                ' Each PCL line is expected as "name,P-S-D-V-C". For example, "ABC,P1-S1-D1-V1-C1"
                ' with station number ABC sets ProductNumber P1, SerialNumber S1, DateNumber D1,
                ' VersionNumber V1 and ClientNumber C1.
                If IO.File.Exists(IO.Path.Combine(tpCloudPath.PCPath, "PCL")) Then
                    Dim PCLicCloud() As String
                    Dim LicDetCloud() As String
                    Dim PCNameCloud As String

                    PCLicCloud = System.IO.File.ReadAllLines(IO.Path.Combine(tpCloudPath.PCPath, "PCL"))

                    ' time to find the correct PC/Station in the list

                    For Each item As String In PCLicCloud

                        LicDetCloud = item.Split(",")
                        PCNameCloud = LicDetCloud(0)

                        ' Lines with a blank station name are skipped entirely.
                        If PCNameCloud.Trim() <> "" Then

                            ' The comparison is exact and untrimmed, so only a name identical to
                            ' the station number updates tpPC.
                            If PCNameCloud = ClockStns(ClkIndex).Number Then
                                LicDetCloud = LicDetCloud(1).Split("-")

                                ' if it found the right clock. copy the info into the tpPC properties

                                tpPC.ProductNumber = LicDetCloud(0)
                                tpPC.SerialNumber = LicDetCloud(1)
                                tpPC.DateNumber = LicDetCloud(2)
                                tpPC.VersionNumber = LicDetCloud(3)
                                tpPC.ClientNumber = LicDetCloud(4)


                            End If

                            ' write current info in PCL file for master clock.

                            tpWritePCPropertiesFile(ClockStns(ClkIndex).Number, tpPC)

                        End If

                    Next

                End If

                ' Reloading shows the updated license state in the form.
                LoadPCSettings()

            End If

        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        TPLic.Dispose()

    End Sub

    Private Sub txtPassword_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPassword.MouseClick
        ' Any click in the box clears the existing password, so a new password is always typed
        ' from empty.
        txtPassword.Text = ""
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        ' Each text change turns masking off, so typed characters stay visible.
        txtPassword.UseSystemPasswordChar = False
    End Sub
End Class
