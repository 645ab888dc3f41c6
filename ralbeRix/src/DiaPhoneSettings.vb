' Shows and edits the settings of one phone clock station, the one picked by the shared
' ClockStns(ClkIndex) entry, which must be set before the form opens. On load, local mode reads
' the phone row and the location list through the table adapters. Remote mode reads name.txt and
' Location.txt from the station's cloud folder instead. Both paths fill the same labels, and Save
' reads those labels back to rebuild the folder path. Save writes Location.txt and, in local mode
' only, also updates the phone record.
Imports System.IO
Public Class DiaPhoneSettings

    ''' <summary>
    ''' Bound to the Cancel button, so the form closes with nothing written.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The branch on tpSysInfo.Remote decides the data source. The database is used only when not
    ''' remote, and only the local branch enables the location box for editing.
    ''' </summary>
    Private Sub DiaiPhoneProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If tpSysInfo.Remote = False Then
            Dim dtPhone As DataTable
            Dim dtRows As Integer
            Dim LocRow As DataTable
            Dim clkIdx As Integer = CInt(ClockStns(ClkIndex).idx)

            dtPhone = taPhone.GetDataByIdx(clkIdx)
            If dtPhone.Rows.Count > 0 Then
                With dtPhone.Rows(0)
                    lblNameText.Text = .Item("LogicalName")
                    lblSNText.Text = .Item("PhoneNumber")
                    lblNoTransText.Text = ClockStns(ClkIndex).NoOfTrans
                    If IsDBNull(.Item("AppVersion")) Then
                        lblAppVersion.Text = "Unknown"
                    Else
                        lblAppVersion.Text = .Item("AppVersion")
                    End If

                    lblPhoneType.Text = .Item("Type")
                    ' The stored Type picks the folder prefix, icon and button visibility. For
                    ' example, an Android station numbered 12 shows aPhonePath\aP12. Extreme Blue
                    ' also relabels lblPhoneType, and that text is the case btnSave_Click matches
                    ' on.
                    Select Case .Item("Type")
                        Case "iPhone"
                            lblDataLocationText.Text = tpCloudPath.iPhonePath & "\iP" & ClockStns(ClkIndex).Number
                            picStn0.Image = My.Resources.iPhone_Cloud_Icon
                            btnAppSettings.Visible = False
                        Case "Android"
                            lblDataLocationText.Text = tpCloudPath.aPhonePath & "\aP" & ClockStns(ClkIndex).Number
                            picStn0.Image = My.Resources.iPhone_Cloud_Icon
                            btnAppSettings.Visible = False
                        Case "XBlue Android"
                            lblDataLocationText.Text = tpCloudPath.aPhonePath & "\aP" & ClockStns(ClkIndex).Number
                            lblTitle.Text = "Extreme Blue App Settings"
                            picStn0.Image = My.Resources.Phone_Cloud_Blue_Icon
                            lblPhoneType.Text = "Android - Extreme Blue"
                            btnAppSettings.Visible = True
                    End Select

                    ' Location choices are loaded from taLocation on each form load, so the list
                    ' reflects the table at open time.
                    LocRow = taLocation.GetData
                    For dtRows = 0 To LocRow.Rows.Count - 1
                        cboxLocation.Items.Add(LocRow.Rows(dtRows)("NameLocation"))
                    Next

                    If Not IsDBNull(.Item("Location")) Then
                        If .Item("Location") <> "" Then
                            cboxLocation.Text = .Item("Location")
                        End If
                    Else
                        ' A null location selects the first entry, if there is one. An empty
                        ' string leaves the box blank.
                        If cboxLocation.Items.Count > 0 Then
                            cboxLocation.SelectedIndex = 0
                        End If
                    End If
                    cboxLocation.Enabled = True

                    ' The EnableLocation column is assigned straight to the checkbox, relying on
                    ' implicit conversion to Boolean.
                    chkEnableLocation.Checked = .Item("EnableLocation")
                End With
            End If
        Else
            Dim LocPath As String
            Dim filename As String
            ' In remote mode the type comes from ClockStns. Any unlisted type uses the iPhone
            ' folder and leaves lblPhoneType unchanged.
            Select Case ClockStns(ClkIndex).Type
                Case "iPhone"
                    LocPath = IO.Path.Combine(tpCloudPath.iPhonePath, "iP" & ClockStns(ClkIndex).Number)
                    lblPhoneType.Text = "iPhone"
                Case "Android"
                    LocPath = IO.Path.Combine(tpCloudPath.aPhonePath, "aP" & ClockStns(ClkIndex).Number)
                    lblPhoneType.Text = "Android"
                Case Else
                    LocPath = IO.Path.Combine(tpCloudPath.iPhonePath, "iP" & ClockStns(ClkIndex).Number)
            End Select

            lblDataLocationText.Text = LocPath
            lblSNText.Text = ClockStns(ClkIndex).Number
            lblNoTransText.Text = ClockStns(ClkIndex).NoOfTrans
            If IO.Directory.Exists(LocPath) Then
                filename = IO.Path.Combine(LocPath, "name.txt")
                Dim nameLine As String()
                lblNameText.Text = "No Name"
                ' Only the first line of name.txt is used, trimmed. If the file is absent, the
                ' label keeps "No Name".
                If IO.File.Exists(filename) = True Then
                    nameLine = IO.File.ReadAllLines(filename)
                    lblNameText.Text = nameLine(0).Trim
                End If
                filename = IO.Path.Combine(LocPath, "Location.txt")
                Dim locLine As String()
                chkEnableLocation.Checked = False
                cboxLocation.Text = ""
                ' Location.txt holds the location name on line one and a Boolean text such as
                ' "True" on line two, the same layout btnSave_Click writes.
                If IO.File.Exists(filename) = True Then
                    locLine = IO.File.ReadAllLines(filename)
                    cboxLocation.Text = locLine(0).Trim
                    chkEnableLocation.Checked = locLine(1)
                End If
                cboxLocation.Enabled = False
            End If
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim filename As String = ""

        ' The target folder is rebuilt from the displayed type label and serial text. Extreme Blue
        ' phones save under aXPhonePath.
        Select Case lblPhoneType.Text
            Case "iPhone"
                filename = IO.Path.Combine(tpCloudPath.iPhonePath, "iP" & lblSNText.Text.Trim)
            Case "Android"
                filename = IO.Path.Combine(tpCloudPath.aPhonePath, "aP" & lblSNText.Text.Trim)
            Case "Android - Extreme Blue"
                filename = IO.Path.Combine(tpCloudPath.aXPhonePath, "aP" & lblSNText.Text.Trim)
        End Select

        ' Creating the folder first lets WriteAllText succeed for a station that has no cloud
        ' folder yet.
        If Not IO.Directory.Exists(filename) Then
            IO.Directory.CreateDirectory(filename)
        End If

        filename = IO.Path.Combine(filename, "Location.txt")
        Dim lines As String = ""
        ' For example, "Main Office" with the box checked gives "Main Office", newline, "True",
        ' newline. Any existing file is overwritten.
        lines = cboxLocation.Text.Trim & vbNewLine
        lines = lines & chkEnableLocation.Checked & vbNewLine

        IO.File.WriteAllText(filename, lines)

        If tpSysInfo.Remote = False Then
            ' The record is matched on lblSNText, which the local branch filled from the
            ' PhoneNumber column.
            taPhone.UpdatePhonebyNumber(lblNameText.Text.Trim, chkEnableLocation.Checked, cboxLocation.Text.Trim, lblSNText.Text)
        End If
        Me.Close()
    End Sub

    Private Sub btnAppSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppSettings.Click
        ' The dialog is shown modally, so this form waits until it closes.
        Dim dialog As New DiaAppSettings
        dialog.ShowDialog()
    End Sub

End Class
