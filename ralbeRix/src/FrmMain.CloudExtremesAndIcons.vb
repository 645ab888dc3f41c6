' Syncs the clock tables with the cloud folder tree and handles the main form's clock grid, menus
' and station clicks. UpdateNetworkWithCloudVetros first deletes cloud-flagged Bririnia rows whose
' folder has gone, then scans the V folders and inserts or updates one row per folder.
' UpdateNetworkWithCloudExtremes only inserts or updates, from the X folders. Every station
' picture and label has a MouseDown handler that stores its slot number in the shared ClkIndex.
' The double-click handler reads ClkIndex, so it depends on MouseDown having fired first.
Option Explicit On

Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Cloud"
    ''' <summary>
    ''' Works in two passes over one root folder. The removal pass runs first, so a clock whose
    ''' folder was deleted drops out of the table before the add pass looks at the folders that
    ''' remain. The removal pass calls DeleteBririnia with the row's serial and does not remove rows
    ''' from the table it is looping over.
    ''' </summary>
    Public Sub UpdateNetworkWithCloudVetros()

        Dim BririniaFolders As String()
        Dim BririniaFile As String
        Dim BririniaName As String

        ' A missing cloud root ends the method before either pass. Cloud rows are therefore not
        ' deleted just because the root itself is unavailable.
        If Not Directory.Exists(tpCloudPath.BririniaPath) Then Exit Sub

        ' GetData returns the Bririnia table, and only rows whose Cloud column is true are
        ' checked. Non-cloud rows are never removed here.
        With taBririnia.GetData
            For Each Row As DataRow In .Rows
                Dim removeList As Boolean = False

                If CBool(Row("Cloud")) Then

                    'make sure that drivers are available for this clock on the host pc 
                    Dim SN As String = CStr(Row("SerialNumber"))
                    ' A serial maps to its folder by dropping "4520-" and prefixing "V". For
                    ' example, "4520-1234" becomes "V1234" under BririniaPath. This must stay the
                    ' reverse of the mapping in the add pass below, or a newly added clock would
                    ' be removed on the next run.
                    SN = SN.Replace("4520-", "")
                    SN = Path.Combine(tpCloudPath.BririniaPath, "V" & SN)

                    ' The row is marked for removal only when the mapped folder is missing. An
                    ' existing folder keeps the row, even if that folder is empty.
                    If Not Directory.Exists(SN) Then removeList = True

                    ' The delete is keyed by the serial as stored in the row, not by the folder
                    ' path built from it.
                    If removeList Then taBririnia.DeleteBririnia(CType(Row("SerialNumber"), String))
                End If
            Next
        End With

        ' The "V*" pattern returns only folders whose names start with V. When none match,
        ' GetUpperBound(0) is -1 and the loop body never runs.
        BririniaFolders = Directory.GetDirectories(tpCloudPath.BririniaPath, "V*")
        For i As Integer = 0 To BririniaFolders.GetUpperBound(0)
            BririniaFile = BririniaFolders(i)

            ' Path.GetFileName on a directory path returns its last segment, so "...\V1234" gives
            ' "V1234".
            BririniaName = Path.GetFileName(BririniaFolders(i)) 'strips out the database name
            If BririniaName.Contains("V") Then
                ' Replace strips every V in the name, not only the leading one. For example,
                ' "V1234" becomes "1234", which passes IsNumeric and becomes the serial
                ' "4520-1234".
                BririniaName = BririniaName.Replace("V", "") 'remove the V from the filename

                ' Folders whose remaining name is not numeric, such as "VBackup" becoming
                ' "Backup", are skipped without touching the table.
                If IsNumeric(BririniaName) Then
                    BririniaName = "4520-" & BririniaName

                    ' These defaults are set before the record goes to GetBririniaCloudProperties.
                    ' Whatever the record holds after that call is what gets written to the table.
                    Dim BririniaStn As BririniaStnRec

                    With BririniaStn
                        .Name = "New Bririnia"
                        .CompanyName = ""
                        .SN = BririniaName
                        .Version = ""
                        .MfgDate = ""
                        .LastImportDate = ""
                        .Location = ""

                        .DHCPEnabled = True
                        .EthernetEnabled = True
                        .IPAddress = "0.0.0.0"
                        .Gateway = "0.0.0.0"
                        .MACAddress = ""
                        .Password = ""
                        .SubnetMask = "255.255.255.0"
                        .SyncEnabled = True
                        .SyncInterval = "1"
                        ' Version is assigned twice in this block, and this later value "V0.00" is
                        ' the one that stands.
                        .Version = "V0.00"
                    End With

                    ' When GetBririniaCloudProperties returns False, the folder is skipped and no
                    ' row is inserted or updated.
                    If GetBririniaCloudProperties(BririniaStn) Then

                        ' On a remote system the add/update step is skipped entirely, even though
                        ' the removal pass above has already run.
                        If Not tpSysInfo.Remote Then
                            ' The count by rebuilt serial, e.g. "4520-1234", chooses between
                            ' insert and update. This keeps a single row per serial when the
                            ' method is run repeatedly.
                            If taBririnia.GetBririniaCountBySN(BririniaName) = 0 Then
                                Try
                                    ' Any exception from the insert is swallowed. A failure on one
                                    ' folder therefore does not stop the remaining folders from
                                    ' being processed.
                                    taBririnia.InsertBririnia(BririniaStn.Name, BririniaStn.SN, BririniaStn.CompanyName, BririniaStn.MfgDate, BririniaStn.Version,
                                                        BririniaStn.LastImportDate, BririniaStn.IPAddress, BririniaStn.SubnetMask, BririniaStn.MACAddress,
                                                        BririniaStn.Password, BririniaStn.EthernetEnabled, BririniaStn.Gateway, BririniaStn.DHCPEnabled,
                                                        BririniaStn.SyncEnabled, BririniaStn.SyncInterval, True, BririniaStn.Location, BririniaStn.LocationEnable)

                                Catch
                                End Try
                            Else
                                Try
                                    ' The update is keyed by BririniaName, its last argument. It
                                    ' also writes Name and every other field from the record, so
                                    ' values held only in the table are replaced by the record's
                                    ' values.
                                    taBririnia.UpdateBririnia(BririniaStn.Name, BririniaStn.CompanyName, BririniaStn.MfgDate, BririniaStn.Version,
                                                        BririniaStn.LastImportDate, BririniaStn.IPAddress, BririniaStn.SubnetMask, BririniaStn.MACAddress,
                                                        BririniaStn.Password, BririniaStn.EthernetEnabled, BririniaStn.Gateway, BririniaStn.DHCPEnabled,
                                                        BririniaStn.SyncEnabled, BririniaStn.SyncInterval, True, BririniaStn.Location, BririniaStn.LocationEnable,
                                                        BririniaName)
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    End If
                End If
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Unlike the Bririnia pass, there is no removal step and no Remote check. Folders only ever add
    ''' or update rows.
    ''' </summary>
    Public Sub UpdateNetworkWithCloudExtremes()

        Dim ExtremeFolders As String()
        Dim ExtremeName As String
        Dim ExtremeSN As String
        ' This single variable is reused for every folder. Only the fields assigned in the With
        ' block are reset on each pass; Head, Tail and any other fields keep whatever the previous
        ' folder or properties call left in them.
        Dim Extreme As ExtremeStnRec

        ' As in the Bririnia pass, a missing root exits before any folder is read.
        If Not Directory.Exists(tpCloudPath.ExtremePath) Then Exit Sub

        ' The "X*" pattern matches folder names that start with X. An empty result leaves the loop
        ' with an upper bound of -1.
        ExtremeFolders = Directory.GetDirectories(tpCloudPath.ExtremePath, "X*")
        For i As Integer = 0 To ExtremeFolders.GetUpperBound(0)
            ExtremeName = ExtremeFolders(i)

            ExtremeSN = Path.GetFileName(ExtremeFolders(i)) 'strips out the database name
            ' Every X is removed, not just the first. For example, "X1234" becomes "1234" and
            ' "X2835-0042" becomes "2835-0042".
            ExtremeSN = ExtremeSN.Replace("X", "") 'remove the X from the filename

            'used for phase out of X + xxxx to 2830-xxxx
            If Not ExtremeSN.Contains("2835-") Then
                ExtremeSN = "2830-" & ExtremeSN
            End If

            With Extreme
                .Name = "New Extreme"
                .CompanyName = ""
                .SN = ExtremeSN
                .Version = ""
                .MfgDate = ""
                .ResetDate = ""
                .LastImportdate = ""
                .Location = ""
            End With

            ' Only folders for which GetExtremeCloudProperties returns True reach the table.
            If GetExtremeCloudProperties(Extreme) Then
                If taExtreme.ExtremeCount(ExtremeSN) = 0 Then
                    Try
                        ' CInt on Head and Tail runs inside the Try. A value that cannot convert
                        ' throws, gets swallowed, and that folder's insert is silently skipped.
                        taExtreme.InsertExtreme(Extreme.Name, Extreme.SN, Extreme.CompanyName, Extreme.MfgDate, Extreme.Version,
                                                Extreme.ResetDate, Extreme.LastImportdate, CInt(Extreme.Head), CInt(Extreme.Tail),
                                                "", Extreme.Location, False)
                    Catch
                    End Try
                Else
                    Try
                        ' The SN is passed twice: once as the new value and once, as the last
                        ' argument, as the key that selects the row.
                        taExtreme.UpdateExtreme(Extreme.Name, Extreme.SN, Extreme.CompanyName, Extreme.MfgDate, Extreme.Version,
                                                Extreme.ResetDate, Extreme.LastImportdate, CInt(Extreme.Head), CInt(Extreme.Tail),
                                                "", False, Extreme.Location, Extreme.SN)

                    Catch ex As Exception
                    End Try
                End If
            End If
        Next i

    End Sub
#End Region

    ''' <summary>
    ''' Removes every CR and LF anywhere in the string, not only at the ends. For example, "AB" +
    ''' CRLF + "C" + CRLF becomes "ABC". In VB, Nothing compares equal to "", so both an empty
    ''' string and Nothing are returned unchanged.
    ''' </summary>
    Public Function Trim_CRLF(ByVal strIn As String) As String
        ' This single-line If sends an empty input straight back; only non-empty input falls
        ' through to the LF and CR removals.
        If strIn = "" Then Return strIn Else strIn = strIn.Replace(vbLf, "")
        strIn = strIn.Replace(vbCr, "")
        Return strIn
    End Function
    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        ' Exit runs btnClose's handler, so the same close handling runs as for the button (list view
        ' hides the button, and a hidden button ignores PerformClick).
        btnClose_Click(btnClose, e)
    End Sub

    ''' <summary>
    ''' Clears the Number and Location view items before redrawing with DisplayClocks, so the other
    ''' view options never stay checked alongside this one.
    ''' </summary>
    Private Sub mnuViewByName_Click(sender As Object, e As EventArgs) Handles mnuViewByName.Click
        mnuViewByNumber.Checked = False
        mnuViewByLocation.Checked = False
        DisplayClocks()
    End Sub

    ''' <summary>
    ''' Mirrors the Name handler: it clears the other two view items before DisplayClocks redraws
    ''' the grid.
    ''' </summary>
    Private Sub mnuViewByNumber_Click(sender As Object, e As EventArgs) Handles mnuViewByNumber.Click
        mnuViewByName.Checked = False
        mnuViewByLocation.Checked = False
        DisplayClocks()
    End Sub

    Private Sub picStn0_HandleDestroyed(sender As Object, e As EventArgs) Handles picStn0.HandleDestroyed

    End Sub

    ''' <summary>
    ''' The handler names say picPhone, but the Handles clause binds each one to a picStn control.
    ''' Each records its slot in ClkIndex, and picStn_DoubleClick later reads that value. MouseDown
    ''' fires before DoubleClick, so the index already matches the picture that was clicked.
    ''' </summary>
    Private Sub picPhone0_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn0.MouseDown
        ClkIndex = 0
    End Sub
    Private Sub picPhone1_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn1.MouseDown
        ClkIndex = 1
    End Sub
    Private Sub picPhone2_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn2.MouseDown
        ClkIndex = 2
    End Sub
    Private Sub picPhone3_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn3.MouseDown
        ClkIndex = 3
    End Sub
    Private Sub picPhone4_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn4.MouseDown
        ClkIndex = 4
    End Sub

    Private Sub picStn5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picStn5.DragDrop

    End Sub

    ''' <summary>
    ''' Like its neighbours, the handler sets ClkIndex to the number in its control's name. A new
    ''' slot needs a matching handler, or a press on it leaves the previous index in place.
    ''' </summary>
    Private Sub picPhone5_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn5.MouseDown
        ClkIndex = 5
    End Sub
    Private Sub picPhone6_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn6.MouseDown
        ClkIndex = 6
    End Sub
    Private Sub picPhone7_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn7.MouseDown
        ClkIndex = 7
    End Sub
    Private Sub picPhone8_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn8.MouseDown
        ClkIndex = 8
    End Sub
    Private Sub picPhone9_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn9.MouseDown
        ClkIndex = 9
    End Sub
    Private Sub picPhone10_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn10.MouseDown
        ClkIndex = 10
    End Sub
    Private Sub picPhone11_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn11.MouseDown
        ClkIndex = 11
    End Sub
    Private Sub picPhone12_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn12.MouseDown
        ClkIndex = 12
    End Sub
    Private Sub picPhone13_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn13.MouseDown
        ClkIndex = 13
    End Sub
    Private Sub picPhone14_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn14.MouseDown
        ClkIndex = 14
    End Sub
    Private Sub picPhone15_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn15.MouseDown
        ClkIndex = 15
    End Sub
    Private Sub picPhone16_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn16.MouseDown
        ClkIndex = 16
    End Sub
    Private Sub picPhone17_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn17.MouseDown
        ClkIndex = 17
    End Sub
    Private Sub picPhone18_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn18.MouseDown
        ClkIndex = 18
    End Sub
    Private Sub picPhone19_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn19.MouseDown
        ClkIndex = 19
    End Sub
    Private Sub picPhone20_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn20.MouseDown
        ClkIndex = 20
    End Sub
    Private Sub picPhone21_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn21.MouseDown
        ClkIndex = 21
    End Sub
    Private Sub picPhone22_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn22.MouseDown
        ClkIndex = 22
    End Sub
    Private Sub picPhone23_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn23.MouseDown
        ClkIndex = 23
    End Sub
    Private Sub picPhone24_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn24.MouseDown
        ClkIndex = 24
    End Sub
    Private Sub picPhone25_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn25.MouseDown
        ClkIndex = 25
    End Sub
    Private Sub picPhone26_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn26.MouseDown
        ClkIndex = 26
    End Sub
    Private Sub picPhone27_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn27.MouseDown
        ClkIndex = 27
    End Sub
    Private Sub picPhone28_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn28.MouseDown
        ClkIndex = 28
    End Sub
    Private Sub picPhone29_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn29.MouseDown
        ClkIndex = 29
    End Sub
    Private Sub picPhone30_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn30.MouseDown
        ClkIndex = 30
    End Sub
    Private Sub picPhone31_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn31.MouseDown
        ClkIndex = 31
    End Sub
    Private Sub picPhone32_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn32.MouseDown
        ClkIndex = 32
    End Sub
    Private Sub picPhone33_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn33.MouseDown
        ClkIndex = 33
    End Sub
    Private Sub picPhone34_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn34.MouseDown
        ClkIndex = 34
    End Sub
    Private Sub picPhone35_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn35.MouseDown
        ClkIndex = 35
    End Sub
    Private Sub picPhone36_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn36.MouseDown
        ClkIndex = 36
    End Sub
    Private Sub picPhone37_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn37.MouseDown
        ClkIndex = 37
    End Sub
    Private Sub picPhone38_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn38.MouseDown
        ClkIndex = 38
    End Sub
    Private Sub picPhone39_MouseDown(sender As Object, e As MouseEventArgs) Handles picStn39.MouseDown
        ClkIndex = 39
    End Sub
    ''' <summary>
    ''' One handler covers all forty station pictures, 0 through 39, listed in no particular order.
    ''' The label controls have MouseDown handlers but no double-click handler.
    ''' </summary>
    Private Sub picStn_DoubleClick(sender As Object, e As EventArgs) Handles _
        picStn1.DoubleClick, picStn2.DoubleClick, picStn3.DoubleClick, picStn4.DoubleClick,
        picStn5.DoubleClick, picStn6.DoubleClick, picStn7.DoubleClick, picStn8.DoubleClick,
        picStn9.DoubleClick, picStn10.DoubleClick, picStn11.DoubleClick, picStn12.DoubleClick,
        picStn13.DoubleClick, picStn14.DoubleClick, picStn19.DoubleClick, picStn18.DoubleClick,
        picStn17.DoubleClick, picStn16.DoubleClick, picStn15.DoubleClick, picStn0.DoubleClick,
        picStn39.DoubleClick, picStn35.DoubleClick, picStn34.DoubleClick, picStn38.DoubleClick,
        picStn37.DoubleClick, picStn36.DoubleClick, picStn25.DoubleClick, picStn33.DoubleClick,
        picStn32.DoubleClick, picStn31.DoubleClick, picStn30.DoubleClick, picStn29.DoubleClick,
        picStn28.DoubleClick, picStn27.DoubleClick, picStn26.DoubleClick, picStn24.DoubleClick,
        picStn23.DoubleClick, picStn21.DoubleClick, picStn22.DoubleClick, picStn20.DoubleClick

        ' The station is looked up through ClkIndex, not through sender, so the correct station
        ' depends on the preceding MouseDown handler having set the index.
        Dim str As String = ClockStns(ClkIndex).Type

        ' Both iPhone and Android open the phone properties handler. A type string that matches
        ' none of these branches makes the double-click do nothing.
        If str = "iPhone" Then
            cmnuPhoneProperties_Click(sender, e)
        ElseIf str = "Android" Then
            cmnuPhoneProperties_Click(sender, e)
        ElseIf str = "Tap" Then
            cmnuTapProperties_Click(sender, e)
        ElseIf str = "Bririnia" Then
            cmnuBririniaSettings_Click(sender, e)
        ElseIf str = "Extreme" Then
            cmnuExtremeSettings_Click(sender, e)
        ElseIf str = "PC" Then
            cmnuPCSettings_Click(sender, e)
        End If

    End Sub


    ''' <summary>
    ''' The label handlers set the same indexes as the pictures, so a press on a station's caption
    ''' selects the same slot as a press on its icon.
    ''' </summary>
    Private Sub lblPhone0_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn0.MouseDown
        ClkIndex = 0
    End Sub
    Private Sub lblPhone1_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn1.MouseDown
        ClkIndex = 1
    End Sub
    Private Sub lblPhone2_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn2.MouseDown
        ClkIndex = 2
    End Sub
    Private Sub lblPhone3_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn3.MouseDown
        ClkIndex = 3
    End Sub
    Private Sub lblPhone4_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn4.MouseDown
        ClkIndex = 4
    End Sub
    Private Sub lblPhone5_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn5.MouseDown
        ClkIndex = 5
    End Sub
    Private Sub lblPhone6_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn6.MouseDown
        ClkIndex = 6
    End Sub
    Private Sub lblPhone7_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn7.MouseDown
        ClkIndex = 7
    End Sub
    Private Sub lblPhone8_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn8.MouseDown
        ClkIndex = 8
    End Sub
    Private Sub lblPhone9_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn9.MouseDown
        ClkIndex = 9
    End Sub
    Private Sub lblPhone10_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn10.MouseDown
        ClkIndex = 10
    End Sub
    Private Sub lblPhone11_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn11.MouseDown
        ClkIndex = 11
    End Sub
    Private Sub lblPhone12_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn12.MouseDown
        ClkIndex = 12
    End Sub
    Private Sub lblPhone13_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn13.MouseDown
        ClkIndex = 13
    End Sub
    Private Sub lblPhone14_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn14.MouseDown
        ClkIndex = 14
    End Sub
    Private Sub lblPhone15_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn15.MouseDown
        ClkIndex = 15
    End Sub
    Private Sub lblPhone16_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn16.MouseDown
        ClkIndex = 16
    End Sub
    Private Sub lblPhone17_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn17.MouseDown
        ClkIndex = 17
    End Sub
    Private Sub lblPhone18_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn18.MouseDown
        ClkIndex = 18
    End Sub
    Private Sub lblPhone19_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn19.MouseDown
        ClkIndex = 19
    End Sub
    Private Sub lblPhone20_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn20.MouseDown
        ClkIndex = 20
    End Sub
    Private Sub lblPhone21_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn21.MouseDown
        ClkIndex = 21
    End Sub
    Private Sub lblPhone22_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn22.MouseDown
        ClkIndex = 22
    End Sub
    Private Sub lblPhone23_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn23.MouseDown
        ClkIndex = 23
    End Sub
    Private Sub lblPhone24_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn24.MouseDown
        ClkIndex = 24
    End Sub
    Private Sub lblPhone25_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn25.MouseDown
        ClkIndex = 25
    End Sub
    Private Sub lblPhone26_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn26.MouseDown
        ClkIndex = 26
    End Sub
    Private Sub lblPhone27_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn27.MouseDown
        ClkIndex = 27
    End Sub
    Private Sub lblPhone28_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn28.MouseDown
        ClkIndex = 28
    End Sub
    Private Sub lblPhone29_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn29.MouseDown
        ClkIndex = 29
    End Sub
    Private Sub lblPhone30_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn30.MouseDown
        ClkIndex = 30
    End Sub
    Private Sub lblPhone31_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn31.MouseDown
        ClkIndex = 31
    End Sub
    Private Sub lblPhone32_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn32.MouseDown
        ClkIndex = 32
    End Sub
    Private Sub lblPhone33_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn33.MouseDown
        ClkIndex = 33
    End Sub
    Private Sub lblPhone34_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn34.MouseDown
        ClkIndex = 34
    End Sub
    Private Sub lblPhone35_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn35.MouseDown
        ClkIndex = 35
    End Sub
    Private Sub lblPhone36_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn36.MouseDown
        ClkIndex = 36
    End Sub
    Private Sub lblPhone37_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn37.MouseDown
        ClkIndex = 37
    End Sub
    Private Sub lblPhone38_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn38.MouseDown
        ClkIndex = 38
    End Sub
    ''' <summary>
    ''' Slot 39 is the last label handler, matching the highest picture slot.
    ''' </summary>
    Private Sub lblPhone39_MouseDown(sender As Object, e As MouseEventArgs) Handles lblStn39.MouseDown
        ClkIndex = 39
    End Sub

End Class
