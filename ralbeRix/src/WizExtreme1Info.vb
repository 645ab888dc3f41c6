' Collects the clock name, company and location for a new station and stores them in tpNewXStn
' when Next is pressed. On load, tpSysInfo.Remote picks the controls: in remote mode a text box
' and a label are filled from tpSysInfo, otherwise combo boxes are filled from the company and
' location tables. Next reads the same flag, so both handlers read the same pair of controls. The
' dialog result tells the caller whether values were stored: Yes means stored, Cancel means
' tpNewXStn was left untouched.
Imports ralbeRix.tpClockMod

Public Class WizExtreme1Info
    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub BtnNext_Click(sender As System.Object, e As System.EventArgs) Handles BtnNext.Click

        ' Trim rejects a name of only spaces, but the untrimmed text is what gets stored.
        If TxtStationName.Text.Trim = "" Then
            MsgBox("The Clock Name cannot be blank.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        tpNewXStn.Name = TxtStationName.Text
        If tpSysInfo.Remote = True Then
            ' Company names are cut to their first 14 characters, so a 20-character name keeps 14,
            ' and the box shows the shortened text too.
            If txtCompany.Text.Length > 14 Then txtCompany.Text = txtCompany.Text.Substring(0, 14)
            tpNewXStn.CompanyName = txtCompany.Text
            ' In remote mode the location comes from the label filled at load from
            ' tpSysInfo.Location.
            tpNewXStn.Location = lblLocation.Text
        Else
            If cboxCompany.Text.Length > 14 Then cboxCompany.Text = cboxCompany.Text.Substring(0, 14)
            tpNewXStn.CompanyName = cboxCompany.Text
            tpNewXStn.Location = cboxLocation.Text
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()

    End Sub

    Private Sub WizOne_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If tpSysInfo.Remote = True Then
            txtCompany.Text = tpSysInfo.Company
            ' An empty company gets placeholder text, which Next stores unless the user edits it.
            If tpSysInfo.Company = "" Then
                txtCompany.Text = "Company Name"
            End If
            txtCompany.Visible = True
            cboxCompany.Visible = False
            lblLocation.Text = tpSysInfo.Location
            lblLocation.Visible = True
            cboxLocation.Visible = True
            If tpExtremeBlueWiz_F = True Then
                picIcon.Image = My.Resources.Extreme_Cloud_Blue_Icon
            End If
            pnlLocation.Visible = False
            ' The form is shorter here because the location panel is hidden in remote mode.
            Me.Height = 360

        Else
            Dim CompanyTable As DataTable
            Dim LocationTable As DataTable
            Dim CompanyAdapter As New ralbeRix.alvovexDataTableAdapters.tblCompanyTableAdapter

            'read company names from table tblCompany
            cboxCompany.Visible = True
            txtCompany.Visible = False
            CompanyTable = CompanyAdapter.GetData
            ' With no rows, the list is left as it was and this code preselects nothing.
            If CompanyTable.Rows.Count > 0 Then
                cboxCompany.Items.Clear()
                For r As Integer = 0 To CompanyTable.Rows.Count - 1
                    cboxCompany.Items.Add(CompanyTable.Rows(r)("NameCompany"))
                Next
                ' The first company row is preselected.
                cboxCompany.SelectedIndex = 0
            End If

            'read location names from table tblLocation
            Dim LocationAdapter As New ralbeRix.alvovexDataTableAdapters.tblLocationTableAdapter
            cboxLocation.Visible = True
            lblLocation.Visible = False
            LocationTable = LocationAdapter.GetData
            If LocationTable.Rows.Count > 0 Then
                cboxLocation.Items.Clear()
                For c As Integer = 0 To LocationTable.Rows.Count - 1
                    cboxLocation.Items.Add(LocationTable.Rows(c)("NameLocation"))
                Next
                cboxLocation.SelectedIndex = 0

            End If
            Me.Height = 460
        End If


    End Sub

    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles Label6.Click

    End Sub
End Class
