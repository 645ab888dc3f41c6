Public Class DiaExtremeNewClkQuestion
''' <summary>
''' Gives the id the system assigns to this message name. Every process that registers the same
''' string gets the same id, and the call returns 0 if registration fails.
''' </summary>
Private Declare Unicode Function RegisterWindowMessage Lib "user32.dll" Alias "RegisterWindowMessageW" (ByVal lpString As String) As UInteger

''' <summary>
''' Stays 0 until Load succeeds. While it is 0, WndProc matches message 0 instead.
''' </summary>
Private g_QueryCanceLAutoPlay As UInteger = 0

Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
    If m.Msg = g_QueryCanceLAutoPlay Then
        ' A nonzero result to QueryCancelAutoPlay tells the Windows shell to cancel AutoPlay.
        ' Exiting here keeps the base handler from overwriting that result.
        m.Result = CType(1, System.IntPtr)
        Exit Sub
    End If
    MyBase.WndProc(m)
End Sub

Private Sub ExtremeNewClkQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
        g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
    Catch ex As TypeLoadException
        ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
    End Try
    LblCompanyName.Text = tpXStn.CompanyName
    LblStnName.Text = tpXStn.Name
    LblStnID.Text = tpXStn.SN
    LblDateTime.Text = tpXStn.LastImportdate

    ' Remote stations take their location from system info and show it read-only. Local ones let
    ' the user pick a location from the location table.
    If tpSysInfo.Remote Then
        lblRemoteLocation.Visible = True
        lblRemoteLocation.Text = tpSysInfo.Location
    Else
        Dim dt As DataTable
        Dim taLoc As New alvovexDataTableAdapters.tblLocationTableAdapter
        cboxLocation.Visible = True
        cboxLocation.Items.Clear()
        dt = taLoc.GetData
        ' If the table is empty, the combo box has no selection, so btnYes saves an empty
        ' location.
        If dt.Rows.Count > 0 Then
            For index As Integer = 0 To dt.Rows.Count - 1
                cboxLocation.Items.Add(dt.Rows(index).Item("NameLocation"))
            Next
            cboxLocation.SelectedIndex = 0
        End If
    End If
End Sub

Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click


End Sub

Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
    Try
        If tpSysInfo.Remote Then
            tpXStn.Location = lblRemoteLocation.Text.Trim

            ' This runs before the insert, so if creating the file throws, no row is inserted.
            CreateExtremePropertiesFile(tpXStn)

            taExtreme.InsertExtreme(tpXStn.Name, tpXStn.SN, tpXStn.CompanyName, tpXStn.MfgDate, _
                                   tpXStn.Version, tpXStn.ResetDate, tpXStn.LastImportdate, _
                                   tpXStn.Head, tpXStn.Tail, "", tpXStn.Location, False)
        Else
            tpXStn.Location = cboxLocation.Text.Trim
            taExtreme.InsertExtreme(tpXStn.Name, tpXStn.SN, tpXStn.CompanyName, tpXStn.MfgDate, _
                                  tpXStn.Version, tpXStn.ResetDate, tpXStn.LastImportdate, _
                                  tpXStn.Head, tpXStn.Tail, "", tpXStn.Location, False)
        End If

    Catch ex As Exception
        ' Resetting to None keeps a modal dialog open after the error so the user can retry.
        Me.DialogResult = System.Windows.Forms.DialogResult.None
        MessageBox.Show("The clock could not be saved: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
End Sub
End Class
