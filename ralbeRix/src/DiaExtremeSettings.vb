''' <summary>
''' Shows and edits the settings of one Extreme clock station, the entry ClockStns(ClkIndex). On
''' load it fills the form-wide XStn record. In local mode the record and the location list come
''' from the database; when tpSysInfo.Remote is set they come from cloud properties. It then finds
''' where the station's transactions sit, trying the USB drive before the cloud path. Save copies
''' the location fields back into XStn and writes the record to the properties file, the database,
''' or both. The other buttons open child dialogs for past transfers and renaming.
''' </summary>
Public Class DiaExtremeSettings
    ''' <summary>
    ''' Shared by load, save and rename: save writes every field of this record, so it relies on
    ''' load having filled it.
    ''' </summary>
    Dim XStn As New ExtremeStnRec

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub DiaExtremeProperties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        XStn.SN = ClockStns(ClkIndex).Number

        ' A serial containing "2835-" selects the Blue title; the branches below pick one of four
        ' icons from that test and the Cloud flag.
        If XStn.SN.Contains("2835-") Then
            lblTitle.Text = "Extreme Blue Settings"
        End If
        If ClockStns(ClkIndex).Cloud = True Then
            If XStn.SN.Contains("2835-") Then
                lblTitle.Text = "Extreme Blue Settings"
                picClock.Image = My.Resources.Extreme_Cloud_Blue_Icon
            Else
                picClock.Image = My.Resources.Extreme_Cloud_Icon
            End If
        Else
            If XStn.SN.Contains("2835-") Then
                lblTitle.Text = "Extreme Blue Settings"
                picClock.Image = My.Resources.Extreme_Blue_Icon
            Else
                picClock.Image = My.Resources.Extreme_Icon
            End If
        End If

        If tpSysInfo.Remote = False Then
            ' On a failed lookup the form closes and returns before any label is filled.
            If FillXRecfromDB(XStn) = False Then
                MsgBox("There was no Extreme registered with this serial number: " & XStn.SN, MsgBoxStyle.Exclamation)
                Close()
                Exit Sub
            End If

            Dim dt As DataTable
            dt = taLocation.GetData
            For i = 0 To dt.Rows.Count - 1
                cboxLocation.Items.Add(dt.Rows(i).Item("NameLocation"))
            Next

            ' With no saved location the first entry is chosen, if the list has one.
            cboxLocation.Text = XStn.Location
            If cboxLocation.Text = "" AndAlso cboxLocation.Items.Count > 0 Then
                cboxLocation.SelectedIndex = 0
            Else
                cboxLocation.Text = XStn.Location
            End If
            cboxLocation.Enabled = True
            chkEnableLocation.Checked = XStn.EnableLocation

        Else
            Dim Locations() As String

            If GetExtremeCloudProperties(XStn) = False Then
                MsgBox("There was no Extreme registered with this serial number: " & XStn.SN, MsgBoxStyle.Exclamation)
                Close()
                Exit Sub
            End If

            Locations = GetCloudLocations()

            For i = 0 To Locations.GetUpperBound(0)
                cboxLocation.Items.Add(Locations(i))
            Next

            cboxLocation.Text = XStn.Location
            If cboxLocation.Text = "" AndAlso cboxLocation.Items.Count > 0 Then
                cboxLocation.SelectedIndex = 0
            Else
                cboxLocation.Text = XStn.Location
            End If
            ' In remote mode the location list is shown but can't be changed here.
            cboxLocation.Enabled = False
            chkEnableLocation.Checked = XStn.EnableLocation

        End If
        lblName.Text = XStn.Name
        LblSerialNumber.Text = XStn.SN
        LblCompanyName.Text = XStn.CompanyName
        LblFirmwareVersion.Text = XStn.Version
        LblMfgDate.Text = XStn.MfgDate

        Dim NoOfTrans As Integer

        ' Any positive USB count wins. The cloud check accepts zero, so USB 0 and cloud 0 still
        ' show the cloud path with 0. Only a negative cloud result falls back to TPDataPath.Root.
        NoOfTrans = CheckforExtremeDataOnUSBDrive(tpDriveLetter, XStn.SN)
        If NoOfTrans > 0 Then
            lblDataLocationText.Text = "USB Drive: " & tpDriveLetter
            lblNoTrans.Text = NoOfTrans
        Else
            NoOfTrans = CheckforExtremeDataOnCloud(tpCloudPath.ExtremePath, XStn.SN)
            If NoOfTrans >= 0 Then
                lblDataLocationText.Text = tpCloudPath.ExtremePath
                lblNoTrans.Text = NoOfTrans
            Else
                lblDataLocationText.Text = TPDataPath.Root
                lblNoTrans.Text = 0
            End If

        End If

    End Sub

    Private Sub btnGetPastTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetPastTrans.Click
        Dim DiaETPT As New DiaExtremeGetPastTrans
        DiaETPT.ShowDialog()
        If DiaETPT.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim Dia As New DiaExtremeGetPastTransfer
            ' The USB scan timer stays off while the transfer dialog runs. The drive letter and
            ' read flag are cleared before the timer is turned back on.
            FrmMain.tmrUSBScan.Enabled = False
            Dia.ShowDialog()
            Dia.Dispose()
            tpDriveLetter = ""
            tpUSBDriveRead_F = False
            FrmMain.tmrUSBScan.Enabled = True
        End If
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        XStn.Location = cboxLocation.Text
        XStn.EnableLocation = chkEnableLocation.Checked
        ' Cloud stations get the properties file and local mode updates the database, so a cloud
        ' station in local mode is written both ways.
        If ClockStns(ClkIndex).Cloud = True Then
            tpWriteExtremePropertiesFile(XStn)
        End If

        If tpSysInfo.Remote = False Then
            taExtreme.UpdateExtreme(XStn.Name, XStn.SN, XStn.CompanyName, XStn.MfgDate, XStn.Version, _
                        XStn.ResetDate, XStn.LastImportdate, XStn.Head, XStn.Tail, "", False, XStn.Location, XStn.SN)
        End If

    End Sub

    Private Sub btnSetClockName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetClockName.Click
        Dim Dia As New DiaExtremeSetName
        Dia.ShowDialog()

        If Dia.DialogResult = Windows.Forms.DialogResult.OK Then
            ' After OK the new name is read from ClockStns(ClkIndex), not from the dialog, and
            ' copied into XStn so a later save keeps it.
            lblName.Text = ClockStns(ClkIndex).Name
            XStn.Name = ClockStns(ClkIndex).Name

            Dim Dia2 As New DiaExtremeUSBTransferSteps
            Dia2.ShowDialog()
            Dia2.Dispose()
        End If
    End Sub
End Class
