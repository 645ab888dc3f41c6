''' <summary>
''' Looks up the currently selected clock station's row in the network table by its number. It
''' copies that row's fields into an ExtremeStnRec and passes the record to
''' CreateExtremePropertiesFile. The record's Location comes from the location combo box, which Load
''' fills from tblLocation, so Load must run before Send is clicked.
''' </summary>
Public Class DiaSendClockProfiletoCloud

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click

        Dim tbl As DataTable
        Dim ta As New alvovexNetworkTableAdapters.tbl2830TableAdapter

        ' The station number comes from the shared ClockStns list at ClkIndex, so that index must
        ' already point at a valid entry.
        tbl = ta.GetDataBySN(ClockStns(ClkIndex).Number)

        Dim rec As tpClockMod.ExtremeStnRec

        ' Only the first matching row is used; if no row matches, the click writes nothing and
        ' shows no message.
        If tbl.Rows.Count > 0 Then
            With tbl.Rows(0)
                rec.Name = .Item("LogicalName")
                rec.SN = .Item("SerialNumber")
                ' Each nullable column starts at a fixed default (literal company text, empty
                ' strings for dates and version, 0 for Head and Tail) and is overwritten only when
                ' the column holds a value.
                rec.CompanyName = "Company Name"
                If Not IsDBNull(.Item("CompanyName")) Then rec.CompanyName = .Item("CompanyName")
                rec.MfgDate = ""
                If Not IsDBNull(.Item("MfgDateTime")) Then rec.MfgDate = .Item("MfgDateTime")
                rec.Version = ""
                If Not IsDBNull(.Item("FirmwareVersion")) Then rec.Version = .Item("FirmwareVersion")
                rec.ResetDate = ""
                If Not IsDBNull(.Item("ResetDateTime")) Then rec.ResetDate = .Item("ResetDateTime")
                rec.LastImportdate = ""
                If Not IsDBNull(.Item("LastImportDateTime")) Then rec.LastImportdate = .Item("LastImportDateTime")
                rec.Head = 0
                If Not IsDBNull(.Item("HeadValue")) Then rec.Head = .Item("HeadValue")
                rec.Tail = 0
                If Not IsDBNull(.Item("TailValue")) Then rec.Tail = .Item("TailValue")
                ' Location comes from the form rather than the database; after Load it is the
                ' first location unless the user picks another.
                rec.Location = cboxLocation.Text

                CreateExtremePropertiesFile(rec)
            End With
        End If

    End Sub

    Private Sub DiaSendClockProfiletoCloud_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tbl As DataTable
        Dim ta As New alvovexDataTableAdapters.tblLocationTableAdapter

        tbl = ta.GetData

        cboxLocation.Items.Clear()
        ' SelectedIndex 0 is set only when rows exist, so an empty location table leaves the list
        ' empty and Location blank.
        If tbl.Rows.Count > 0 Then
            cboxLocation.Items.Clear()
            For i = 0 To tbl.Rows.Count - 1
                cboxLocation.Items.Add(tbl.Rows(i).Item("NameLocation"))
            Next
            cboxLocation.SelectedIndex = 0
        End If

    End Sub

End Class
