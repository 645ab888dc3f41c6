''' <summary>
''' Shows one clock station's settings and saves the few that the user can edit. The shared VStn
''' record is filled on Load, either from the local database or from cloud properties depending on
''' tpSysInfo.Remote, and ClockStns(ClkIndex) supplies the serial number and cloud flag. Save copies
''' the editable controls back into VStn and writes it to a properties file, the database, or both.
''' The other buttons open follow-up dialogs, then either refresh the main form's clock list or
''' close this form.
''' </summary>
Public Class DiaBririniaSettings
    ''' <summary>
    ''' Record shared by Load and Save, so Save writes back every field Load read, including ones no
    ''' control changes.
    ''' </summary>
    Dim VStn As New BririniaStnRec
    Private Sub DiaBririniaSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Fill up contorls with data
        If tpSysInfo.Remote = False Then
            VStn.SN = ClockStns(ClkIndex).Number
            FillVRecFromDB(VStn)
            lblDataLocationText.Text = TPDataPath.Root
        Else
            VStn.SN = ClockStns(ClkIndex).Number

            ' If the cloud properties cannot be read, the form closes before any label is filled.
            If GetBririniaCloudProperties(VStn) Then
                lblDataLocationText.Text = tpCloudPath.BririniaPath
            Else
                Me.Close()
                Exit Sub
            End If
        End If

        lblClockNameText.Text = VStn.Name

        lblSNText.Text = VStn.SN

        Dim strVer As String = ""
        ' Takes the first four characters as two pairs, e.g. "0105" becomes "01.05". A version
        ' shorter than four characters makes Substring throw.
        strVer = VStn.Version.Substring(0, 2) & "." & VStn.Version.Substring(2, 2)
        lblVersionText.Text = strVer

        ' A stored MAC of "123" is displayed as "Unknown".
        If VStn.MACAddress = "123" Then
            lblMACAddress.Text = "Unknown"
        Else
            lblMACAddress.Text = VStn.MACAddress
        End If

        lblNoTransText.Text = ClockStns(ClkIndex).NoOfTrans

        LblMfgDate.Text = VStn.MfgDate

        lblPasswordText.Text = VStn.Password

        If VStn.DHCPEnabled = True Then
            lblCommType.Text = "DHCP (Automatic)"
        Else
            lblCommType.Text = "Static IP"
        End If

        'Network enabled?
        chkNetworkEnabled.Checked = VStn.EthernetEnabled
        gboxNetwork.Visible = VStn.EthernetEnabled

        ' And binds tighter than Or, so network controls are locked when tpService_F is False, or
        ' when the clock is a cloud clock and the program runs locally.
        If tpService_F = False Or ClockStns(ClkIndex).Cloud = True And tpSysInfo.Remote = False Then
            chkNetworkEnabled.Enabled = False
            gboxNetwork.Enabled = False
        End If
        Try
            ' Only the labels get fallback addresses. VStn keeps its stored values, and Save
            ' writes those unchanged.
            If tpFormatIP(VStn.IPAddress) = True Then
                lblIP.Text = VStn.IPAddress
            Else
                lblIP.Text = "192.168.0.1"
            End If

            If tpFormatIP(VStn.SubnetMask) = True Then
                lblSubnet.Text = VStn.SubnetMask
            Else
                lblSubnet.Text = "255.255.255.0"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Create Location list
        If tpSysInfo.Remote = False Then
            Dim dt As DataTable = taLocation.GetData
            For i As Integer = 0 To dt.Rows.Count - 1
                cboxLocation.Items.Add(dt.Rows(i)("NameLocation"))
            Next
            cboxLocation.Enabled = True
        Else
            'Remote
            Dim sLoc() As String = GetCloudLocations()
            ' An empty array has an upper bound of -1, so the loop adds nothing.
            For i As Integer = 0 To sLoc.GetUpperBound(0)
                cboxLocation.Items.Add(sLoc(i))
            Next
            cboxLocation.Enabled = False
        End If

        ' Selecting the first entry only happens when there is no saved location and the list is
        ' not empty.
        cboxLocation.Text = VStn.Location
        ' With no saved location the first entry is chosen, if the list has one.
        If cboxLocation.Text = "" AndAlso cboxLocation.Items.Count > 0 Then
            cboxLocation.SelectedIndex = 0
        Else
            cboxLocation.Text = VStn.Location
        End If
        chkEnableLocation.Checked = VStn.LocationEnable

        If ClockStns(ClkIndex).Cloud = True Then
            picClock.Image = My.Resources.Bririnia_Cloud_Icon
        Else
            picClock.Image = My.Resources.Bririnia_Icon
        End If

        btnCancel.Focus()


    End Sub

    Private Sub chkNetworkEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNetworkEnabled.CheckedChanged
        gboxNetwork.Visible = chkNetworkEnabled.Checked
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        'Update Bririnia record
        VStn.Location = cboxLocation.Text
        ' Name and password come from display labels, so Save stores back what Load showed. Only
        ' location, network and location-enable come from editable controls.
        VStn.Name = lblClockNameText.Text
        VStn.Password = lblPasswordText.Text
        VStn.EthernetEnabled = chkNetworkEnabled.Checked
        VStn.LocationEnable = chkEnableLocation.Checked

        ' Cloud clocks get their properties file written in both modes, and the database is
        ' updated only in local mode.
        If ClockStns(ClkIndex).Cloud = True Then
            tpWriteBririniaPropertiesFile(VStn)
        End If

        'Update the database
        If tpSysInfo.Remote = False Then
            taBririnia.UpdateBririnia(VStn.Name, VStn.CompanyName, VStn.MfgDate, _
                                VStn.Version, VStn.LastImportDate, VStn.IPAddress, _
                                VStn.SubnetMask, VStn.MACAddress, VStn.Password, _
                                VStn.EthernetEnabled, VStn.Gateway, VStn.DHCPEnabled, _
                                VStn.SyncEnabled, VStn.SyncInterval, ClockStns(ClkIndex).Cloud, _
                                VStn.Location, VStn.LocationEnable, VStn.SN)
        End If

    End Sub

    Private Sub btnChangeSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeSettings.Click

        'Load Change settings dialog box
        Dim objChangeSettings As New DiaBririniaUSBChangeSettings
        objChangeSettings.ShowDialog()

        ' After a confirmed change and transfer, the clock list is reloaded from the same source
        ' Load used, and the main form redraws it.
        If objChangeSettings.DialogResult = Windows.Forms.DialogResult.OK Then

            Dim objChanging As New DiaBririniaUSBTransferSteps
            objChanging.ShowDialog()
            objChanging.Dispose()

            If tpSysInfo.Remote = True Then
                GetClocksFromCloud()
            Else
                GetClocksfromDatabase()
            End If

            FrmMain.DisplayClocks()

        End If
        objChangeSettings.Dispose()
    End Sub

    Private Sub btnGetPastTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetPastTrans.Click

        'Load Get past Trans settings dialog box 
        Dim objPastTrans As New DiaBririniaGetPastTrans

        objPastTrans.ShowDialog()

        If objPastTrans.DialogResult = Windows.Forms.DialogResult.OK Then

            'load past trans 
            Dim objPastTransDetail As New DiaBririniaPastTrans
            ' USB scanning is paused while the past-transaction dialog is open. The drive letter
            ' is cleared before scanning resumes, then this form closes.
            FrmMain.tmrUSBScan.Enabled = False
            objPastTransDetail.ShowDialog()
            objPastTransDetail.Dispose()
            tpDriveLetter = ""
            FrmMain.tmrUSBScan.Enabled = True
            Me.Close()

        End If
        objPastTrans.Dispose()

    End Sub

End Class
