Imports System.IO

Public Class DiaTapSettings
    ''' <summary>
    ''' SN holds the serial number text from its sixth character onward. Save uses it to build the
    ''' per-clock folder name, so a serial of "ABCDE12345" gives SN "12345".
    ''' </summary>
    Dim SN As String
    ''' <summary>
    ''' Remote loads fill this record through GetTapCloudProperties. Save overwrites its fields from
    ''' the controls before passing it to tpWriteTapPropertiesFile.
    ''' </summary>
    Dim TapStn As tpClockMod.TapStnRec

    ''' <summary>
    ''' tpSysInfo.Remote chooses the data source: the local tap table row for the selected clock, or
    ''' the cloud property record. After either branch the picture is picked from the clock's Cloud
    ''' flag.
    ''' </summary>
    Private Sub DiaTapSettings_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        If tpSysInfo.Remote = False Then

            ' This read sits outside the Try, so a failure here is not handled by the Catch below.
            Dim dtLocation As DataTable = taLocation.GetData()

            Try
                Dim idx As Integer = CInt(ClockStns(ClkIndex).idx)

                ' Get the Logical Name and Location of This Tap Clock.
                Dim dt As DataTable = taTap.GetDataByIdx(idx)

                ' With no matching row, the controls keep their designer values and the location
                ' list stays empty, but Save stays enabled.
                If dt.Rows.Count > 0 Then

                    Dim dr As DataRow = dt.Rows(0)

                    lblSNText.Text = CStr(dr("SerialNumber"))
                    ' A serial shorter than five characters makes Substring throw, so the Catch
                    ' below reports it and disables Save.
                    SN = lblSNText.Text.Substring(5)
                    txtLogicalName.Text = CStr(dr("LogicalName"))

                    Dim i As Integer

                    For i = 0 To dtLocation.Rows.Count - 1
                        cboxLocation.Items.Add(dtLocation.Rows(i).Item("NameLocation"))
                    Next

                    ' A null Location becomes empty text, which the next check replaces with the
                    ' first listed location when the list has any.
                    If IsDBNull(dr("Location")) Then
                        cboxLocation.Text = ""
                    Else
                        cboxLocation.Text = CStr(dr("Location"))
                    End If

                    If cboxLocation.Text = "" AndAlso cboxLocation.Items.Count > 0 Then
                        cboxLocation.SelectedIndex = 0
                    End If

                    ' CBool on a null column throws, which also lands in the Catch.
                    chkEnableLocation.Checked = CBool(dr("EnableLocation"))

                    ' The CSV box shows the inverse of SecureTransactions, and Save writes Not
                    ' chkCSV.Checked back, so the stored meaning is kept.
                    chkCSV.Checked = CBool(Not dr("SecureTransactions"))

                    chkSyncTime.Checked = CBool(dr("SyncTime"))
                    chkEnablePassword.Checked = CBool(dr("EnablePassword"))

                    ' Repeats the CheckedChanged rule because setting Checked to the value it
                    ' already has raises no event.
                    If chkEnablePassword.Checked = True Then
                        txtPassword.Visible = True
                        lblPassword.Visible = True
                    Else
                        txtPassword.Visible = False
                        lblPassword.Visible = False
                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' Disabling Save keeps a partly loaded form from being written back.
                btnSave.Enabled = False
            End Try

        Else

            ' In remote mode the station Number serves as the serial, and GetTapCloudProperties
            ' fills the rest of TapStn from it.
            TapStn.SN = ClockStns(ClkIndex).Number
            GetTapCloudProperties(TapStn)

            lblSNText.Text = TapStn.SN
            SN = lblSNText.Text.Substring(5)
            txtLogicalName.Text = TapStn.Name

            Dim arrLocation() As String = GetCloudLocations()

            Dim i As Integer

            ' For an empty array GetUpperBound(0) is -1, so the loop adds nothing.
            For i = 0 To arrLocation.GetUpperBound(0)
                cboxLocation.Items.Add(arrLocation(i))
            Next

            cboxLocation.Text = TapStn.Location

            If cboxLocation.Text = "" AndAlso cboxLocation.Items.Count > 0 Then
                cboxLocation.SelectedIndex = 0
            End If

            chkEnableLocation.Checked = TapStn.EnableLocation

            chkCSV.Checked = Not TapStn.SecureTrans

            chkSyncTime.Checked = TapStn.SyncTime
            chkEnablePassword.Checked = TapStn.EnablePassword

            If chkEnablePassword.Checked = True Then
                txtPassword.Visible = True
                lblPassword.Visible = True
            Else
                txtPassword.Visible = False
                lblPassword.Visible = False
            End If


        End If

        ' LOAD UP THE PICTURE OF THE TAP CLOCK.
        If ClockStns(ClkIndex).Cloud = False Then
            ' Runs after either branch, including after a caught load error.
            picStn1.Image = My.Resources.Tap_Icon
        Else
            picStn1.Image = My.Resources.Tap_Cloud_Icon
        End If

    End Sub


    ''' <summary>
    ''' Local mode writes the table row and, for cloud clocks, also writes the property files.
    ''' Remote mode writes only the property files.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If tpSysInfo.Remote = False Then

            Dim idx As Integer = CInt(ClockStns(ClkIndex).idx)

            ' SAVE DATA ASSOCIATED WITH THIS TAP.

            Dim dt As DataTable = taTap.GetDataByIdx(idx)

            If dt.Rows.Count > 0 Then

                Dim dr As DataRow = dt.Rows(0)

                dr("LogicalName") = txtLogicalName.Text
                dr("Location") = cboxLocation.Text
                dr("EnableLocation") = chkEnableLocation.Checked
                dr("SecureTransactions") = Not chkCSV.Checked
                dr("SyncTime") = chkSyncTime.Checked
                dr("EnablePassword") = chkEnablePassword.Checked

            End If

            ' Update runs even when no row was found; with no modified rows there is nothing to
            ' send.
            taTap.Update(CType(dt, alvovexNetwork.tblTapDataTable))

            If ClockStns(ClkIndex).Cloud = True Then

                TapStn.Name = txtLogicalName.Text.Trim
                TapStn.Location = cboxLocation.Text.Trim
                TapStn.EnableLocation = chkEnableLocation.Checked
                TapStn.SecureTrans = Not chkCSV.Checked
                TapStn.SyncTime = chkSyncTime.Checked
                TapStn.EnablePassword = chkEnablePassword.Checked

                tpWriteTapPropertiesFile(TapStn)

                ' With SN "12345" this is TapPath\tap12345\Properties.new.
                Dim Path As String = tpCloudPath.TapPath & "\tap" & SN & "\Properties.new"

                Dim text As String = ""
                text = text & "CLOCK NAME: " & txtLogicalName.Text.Trim & vbNewLine
                ' Location is written untrimmed here, while TapStn.Location above is trimmed.
                text = text & "LOCATION: " & cboxLocation.Text & vbNewLine
                text = text & "LOCATION ENABLE: " & CStr(chkEnableLocation.Checked) & vbNewLine
                ' SECURE uses the same inversion of the CSV box, and the Boolean prints as True or
                ' False.
                text = text & "SECURE: " & (Not chkCSV.Checked).ToString() & vbNewLine
                text = text & "SYNC TIME: " & CStr(chkSyncTime.Checked) & vbNewLine
                text = text & "ENABLE PASSWORD: " & CStr(chkEnablePassword.Checked) & vbNewLine
                ' The DWP line carries the password box text as typed, whether or not the box is
                ' visible.
                text = text & "DWP: " & txtPassword.Text & vbNewLine

                Try
                    File.WriteAllText(Path, text)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    ' Resetting DialogResult and leaving before Me.Close keeps the dialog open so
                    ' the user can retry.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    Exit Sub
                End Try


            End If

        Else

            ' Remote mode skips the database and writes the property record and text file whatever
            ' the clock's Cloud flag is.
            TapStn.Name = txtLogicalName.Text.Trim
            TapStn.Location = cboxLocation.Text.Trim
            TapStn.EnableLocation = chkEnableLocation.Checked
            TapStn.SecureTrans = Not chkCSV.Checked
            TapStn.SyncTime = chkSyncTime.Checked
            TapStn.EnablePassword = chkEnablePassword.Checked

            tpWriteTapPropertiesFile(TapStn)

            Dim Path As String = tpCloudPath.TapPath & "\tap" & SN & "\Properties.new"

            Dim text As String = ""
            text = text & "CLOCK NAME: " & txtLogicalName.Text.Trim & vbNewLine
            text = text & "LOCATION: " & cboxLocation.Text & vbNewLine
            text = text & "LOCATION ENABLE: " & CStr(chkEnableLocation.Checked) & vbNewLine
            text = text & "SECURE: " & (Not chkCSV.Checked).ToString() & vbNewLine
            text = text & "SYNC TIME: " & CStr(chkSyncTime.Checked) & vbNewLine
            text = text & "ENABLE PASSWORD: " & CStr(chkEnablePassword.Checked) & vbNewLine
            text = text & "DWP: " & txtPassword.Text & vbNewLine

            Try
                File.WriteAllText(Path, text)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End Try

        End If

        ' Reached only when no file write failed.
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click

        ' Closes without writing anything.
        Me.Close()

    End Sub

    Private Sub chkEnableLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableLocation.CheckedChanged

    End Sub

    ''' <summary>
    ''' Hiding the password box leaves its text in place, and Save still writes that text.
    ''' </summary>
    Private Sub chkEnablePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnablePassword.CheckedChanged

        If chkEnablePassword.Checked = True Then
            txtPassword.Visible = True
            lblPassword.Visible = True
        Else
            txtPassword.Visible = False
            lblPassword.Visible = False
        End If

    End Sub
End Class
