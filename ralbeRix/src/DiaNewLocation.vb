' Creates a new location after validating the name it is given. When a cloud root is set, it
' builds the SETUP\LOCATIONS folders, rejects a name that matches an existing subfolder, creates
' the location folder and writes a DWP file holding either the entered password or a fixed marker.
' It then stores the location in tpSysInfo and the current-user registry and reloads its password
' through tpGetLocationPassword. With no cloud root, only the name is checked before the dialog
' closes with OK.
Imports System.IO

Public Class DiaNewLocation

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged

    End Sub

    Private Sub chkEnablePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnablePassword.CheckedChanged
        ' The label and text box follow the checkbox, so a password can only be typed while
        ' protection is on.
        lblPassword.Enabled = chkEnablePassword.Checked
        txtPassword.Enabled = chkEnablePassword.Checked
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click


        '' validate location name
        Dim lsTemp As String

        If txtLocationName.Text.Trim = "" Then
            MsgBox("Invalid Location Name.", MsgBoxStyle.Information)
            ' Resetting DialogResult to None keeps the dialog open so the name can be corrected.
            DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        ' With an empty root nothing is created or saved, yet the dialog still returns OK below.
        If tpCloudPath.Root <> "" Then

            '' create location folder
            lsTemp = Path.Combine(tpCloudPath.Root, "SETUP")
            ' Each level is created only if it is missing, so the same steps work on the first run
            ' and on later runs.
            If Not Directory.Exists(lsTemp) Then
                Directory.CreateDirectory(lsTemp)
            End If
            lsTemp = Path.Combine(lsTemp, "LOCATIONS")
            If Not Directory.Exists(lsTemp) Then
                Directory.CreateDirectory(lsTemp)
            End If

            Dim lasTemp As String()

            lasTemp = Directory.GetDirectories(lsTemp)
            For i = 0 To lasTemp.GetUpperBound(0)
                ' Names are matched against the trimmed input, ignoring letter case.
                If String.Equals(txtLocationName.Text.Trim, Path.GetFileName(lasTemp(i)), StringComparison.OrdinalIgnoreCase) Then
                    MsgBox("Location " & Path.GetFileName(lasTemp(i)) & " already exists.", MsgBoxStyle.Information)
                    DialogResult = Windows.Forms.DialogResult.None
                    Exit Sub
                End If
            Next

            ' This is reached only when no existing folder matched, so the new folder name is
            ' unique ignoring case.
            lsTemp = Path.Combine(lsTemp, txtLocationName.Text.Trim())
            Directory.CreateDirectory(lsTemp)

            '' place a password file
            Dim lsPass As String

            If chkEnablePassword.Checked Then

                lsPass = txtPassword.Text.Trim
                tpSysInfo.LocationPassword = lsPass

            Else
                ' Without a password, the fixed marker is written to the file while the in-memory
                ' password is cleared.
                lsPass = "!!!!"
                tpSysInfo.LocationPassword = ""
            End If

            lsTemp = Path.Combine(lsTemp, "DWP")
            tpWriteSecureFile(lsTemp, lsPass)

            '' save the location name and password in the regitry
            tpSysInfo.Location = txtLocationName.Text.Trim
            tpSetRegEntry("CurrentUser", "Software\ZalvaRex Corporation\Time and Attendance IV\Remote\", "Location", tpSysInfo.Location)
            ' The password is read back by location name rather than taken from lsPass.
            tpSysInfo.LocationPassword = tpGetLocationPassword(tpSysInfo.Location)

        End If

        DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub DiaNewLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click


    End Sub
End Class
