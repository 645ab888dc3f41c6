''' <summary>
''' Fills the labels of a display dialog on load with details of the clock station picked by
''' ClkIndex, taking most values from the first row taTap returns for that station's idx.
''' </summary>
Public Class DiaTapProperties

    Private Sub DiaTapProperties_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataTable
        Dim dr As DataRow

        ds = taTap.GetDataByIdx(CInt(ClockStns(ClkIndex).idx))
        ' When no row comes back, every label keeps its design-time text.
        If ds.Rows.Count > 0 Then
            dr = ds.Rows(0)     'we shoud only have one row for a one tap clock
            lblNameText.Text = CStr(dr.Item("LogicalName"))
            lblCompanyText.Text = CStr(dr.Item("CompanyName"))
            lblSNText.Text = CStr(dr.Item("SerialNumber"))
            lblVersionText.Text = CStr(dr.Item("FirmwareVersion"))
            lblMfgText.Text = CStr(dr.Item("MfgDateTime"))
            ' Transaction count and data location come from in-memory state, not from the database
            ' row.
            lblNoTransText.Text = CStr(ClockStns(ClkIndex).NoOfTrans)
            lblDataLocationText.Text = tpCloudPath.TapPath
            lblLocationText.Text = CStr(dr.Item("Location"))
        End If

    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
