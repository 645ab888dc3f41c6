''' <summary>
''' Picks this computer's remote location among the cloud's locations (GetCloudLocations). OK sets
''' tpSysInfo.Location and its password and saves the location in the registry, as DiaNewLocation
''' does for a new one.
''' </summary>
Public Class DiaRemoteLocation

    Private Sub DiaRemoteLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Locations() As String = GetCloudLocations()

        If Locations IsNot Nothing Then
            cboLocation.Items.AddRange(Locations)
        End If
        If cboLocation.Items.Contains(tpSysInfo.Location) Then
            cboLocation.SelectedItem = tpSysInfo.Location
        ElseIf cboLocation.Items.Count > 0 Then
            cboLocation.SelectedIndex = 0
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If cboLocation.Text = "" Then
            MsgBox("Invalid Location Name.", MsgBoxStyle.Information)
            Exit Sub
        End If

        tpSysInfo.Location = cboLocation.Text
        tpSetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\", "Location", tpSysInfo.Location)
        tpSysInfo.LocationPassword = tpGetLocationPassword(tpSysInfo.Location)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
