''' <summary>
''' Checks whether the current clock station holds a valid PC license or an evaluation period, and
''' lets the user start an evaluation or enter a five-part key. Non-cloud stations keep their record
''' in the table reached through ta2700. Cloud stations keep theirs in a text file named PCL under
''' tpCloudPath.PCPath, one "stationNumber,key" line per station. On load a valid stored key closes
''' the form with OK; otherwise the remaining evaluation days are shown, counted as 30 from the
''' register date. Each keystroke in the five boxes reruns SetValidStatus, which enables OK only for
''' a full-length key that ValidatePCSerialNumber accepts; OK then checks the seat limit before
''' saving.
''' </summary>
Public Class DiaPCLicense
    ''' <summary>
    ''' Every read and write to the license table goes through this adapter. dt2700 is re-queried by
    ''' each handler, so it holds whatever the last query returned, not a lasting copy.
    ''' </summary>
    Private ta2700 As New alvovexNetworkTableAdapters.tbl2700TableAdapter
    Private dt2700 As DataTable

    ''' <summary>
    ''' Chooses the database or the PCL file by the station's Cloud flag. A stored key that
    ''' validates sets DialogResult OK and closes at once; any other outcome leaves the form open
    ''' for key entry.
    ''' </summary>
    Private Sub DiaPCLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not ClockStns(ClkIndex).Cloud Then
            dt2700 = ta2700.GetDataByComputerName(ClockStns(ClkIndex).Number)
            If dt2700.Rows.Count > 0 Then
                If Not IsDBNull(dt2700.Rows(0).Item("ProductNumber")) Then
                    Dim number As String = dt2700.Rows(0).Item("ProductNumber")
                    ' A blank product number hides the evaluation label, so the form only offers
                    ' key entry.
                    If number.Trim = "" Then
                        lblEvaluation.Visible = False
                    Else
                        ' Product numbers starting with "Eval" mark evaluation rows. Anything else
                        ' is validated as a full key, and an invalid one leaves the labels as
                        ' designed.
                        If number.Substring(0, 4) <> "Eval" Then
                            Dim retval As String = ValidatePCSerialNumber(number)
                            If retval = "Valid" Then
                                Me.lblValid.Visible = True
                                Me.lblInValid.Visible = False
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()
                            End If
                        Else
                            If Not IsDBNull(dt2700.Rows(0).Item("RegisterDate")) Then
                                Dim regdate As DateTime = dt2700.Rows(0).Item("RegisterDate")
                                ' Remaining days are 30 minus the DateDiff day count since
                                ' registration. Registered 12 days ago gives 18; at 30 or more
                                ' days the result is zero or less, so the Evaluate button is
                                ' hidden.
                                If 30 - DateDiff(DateInterval.Day, regdate, Now) <= 0 Then
                                    btnEvaluate.Visible = False
                                    lblEvaluation.Text = "The evaluation period has ended."
                                    lblEvaluation.Visible = True
                                Else
                                    lblEvaluation.Text = "There are " & 30 - DateDiff(DateInterval.Day, regdate, Now) & " days remaining in the evaluation period."
                                    lblEvaluation.Visible = True
                                End If
                            End If
                        End If
                    End If
                Else
                    ' A null product number is handled like a blank one.
                    lblEvaluation.Visible = False
                End If
            End If
        Else
            ' Cloud stations read the PCL file instead of the database; regdate here is the
            ' decoded date string, not a DateTime.
            Dim clockname As String
            Dim regdate As String

            Dim clkname As String = ""
            Dim retval As String

            clockname = ClockStns(ClkIndex).Number
            ' Creates the folder first so that this and the other handlers can build and write the
            ' PCL path without a missing-directory error.
            If Not IO.Directory.Exists(tpCloudPath.PCPath) Then
                IO.Directory.CreateDirectory(tpCloudPath.PCPath)
            End If
            clkname = System.IO.Path.Combine(tpCloudPath.PCPath, "PCL")
            If IO.File.Exists(clkname) Then
                Dim lines() As String = IO.File.ReadAllLines(clkname)
                For Each line As String In lines
                    Dim arr() As String = line.Split(",")
                    ' Matches on the trimmed first field exactly, and validates the second field
                    ' as the key.
                    If arr(0).Trim = clockname Then
                        retval = ValidatePCSerialNumber(arr(1).Trim)
                        If retval = "Valid" Then
                            Me.lblValid.Visible = True
                            Me.lblInValid.Visible = False
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                        ' Evaluation keys carry their register date in encoded form.
                        ' DecypherRegDate recovers a date string, which is converted implicitly to
                        ' DateTime. Exit For stops at the first evaluation line found for this
                        ' station.
                        If arr(1).Contains("Eval") Then
                            regdate = DecypherRegDate(arr(1))
                            Dim clockdate As DateTime = regdate
                            If 30 - DateDiff(DateInterval.Day, clockdate, Now) <= 0 Then
                                btnEvaluate.Visible = False
                                lblEvaluation.Text = "The evaluation period has ended."
                                lblEvaluation.Visible = True
                                Exit For
                            Else
                                lblEvaluation.Text = "There are " & 30 - DateDiff(DateInterval.Day, clockdate, Now) & " days remaining in the evaluation period."
                                lblEvaluation.Visible = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If
        End If
        ' Selecting the first box's text lets the user type over it straight away.
        txtSN1.Focus()
        txtSN1.SelectAll()
    End Sub

    ''' <summary>
    ''' Starts an evaluation or reports one already running. For the database, an existing row's
    ''' RegisterDate is reused, so clicking again never restarts the 30 days. A missing row is
    ''' created with evaluation placeholders and default option flags.
    ''' </summary>
    Private Sub btnEvaluate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEvaluate.Click
        Dim days As Integer
        If Not ClockStns(ClkIndex).Cloud Then
            Try
                dt2700 = ta2700.GetDataByComputerName(ClockStns(ClkIndex).Number)
                Dim regdate As DateTime
                If dt2700.Rows.Count > 0 Then
                    regdate = dt2700.Rows(0).Item("RegisterDate")
                    ' Loads the stored row into the global station options before the message is
                    ' shown.
                    tpGetPCOptions(dt2700.Rows(0))
                Else
                    ' New evaluation row: product number "Eval" and fixed placeholder values in
                    ' the other key fields.
                    Dim dr As DataRow = dt2700.NewRow
                    dr.Item("ComputerName") = SystemInformation.ComputerName
                    dr.Item("ProductNumber") = "Eval"
                    dr.Item("SerialNumber") = "00000"
                    dr.Item("DateNumber") = "A0000"
                    dr.Item("VersionNumber") = "T000"
                    dr.Item("ClientNumber") = "0A00A0"
                    dr.Item("FirstName") = ""
                    dr.Item("LastName") = ""
                    dr.Item("CompanyName") = ""
                    dr.Item("RegisterDate") = Now()
                    dr.Item("EnableIDEntry") = True
                    dr.Item("EnableiButtonPresenceOnly") = False
                    dr.Item("EnableInOut") = True
                    dr.Item("EnableKeypad") = True
                    dr.Item("EnableMinimize") = False
                    dr.Item("EnableOnSiteOffsite") = False
                    dr.Item("EnableOnStartup") = False
                    dr.Item("HotKey") = 0
                    dr.Item("Password") = ""
                    dr.Item("EnableBiometrics") = False
                    dr.Item("EnableMessaging") = False
                    dr.Item("EnablePassword") = False
                    dr.Item("EnablePINEntry") = False
                    dr.Item("EnableViewTransactions") = False
                    dr.Item("EnableHoursDisplay") = True
                    dr.Item("Location") = ""
                    dr.Item("EnableLocation") = False
                    dr.Item("ClockName") = SystemInformation.ComputerName

                    'Populate the global clock object based on the row that was just created
                    tpGetPCOptions(dr)

                    ' Adding the row and calling Update inserts it. Setting regdate to Now makes
                    ' the message report the full 30 days.
                    dt2700.Rows.Add(dr)
                    ta2700.Update(dt2700)
                    regdate = Now()
                End If
                ' For example, a row registered 10 days ago shows 20 days remaining before the
                ' form closes.
                days = 30 - DateDiff(DateInterval.Day, regdate, Now)
                MsgBox("There are " & days & " days remaining in the evaluation period.", vbInformation)
                Me.Close()
            Catch
            End Try
        Else
            ' The cloud path works on PCL lines. A line whose first field contains the station
            ' number counts as an existing evaluation; it is reported but never rewritten.
            Dim Clkname As String = ClockStns(ClkIndex).Number

            If Not IO.Directory.Exists(tpCloudPath.PCPath) Then
                IO.Directory.CreateDirectory(tpCloudPath.PCPath)
            End If

            Dim path As String = System.IO.Path.Combine(tpCloudPath.PCPath, "PCL")
            If IO.File.Exists(path) Then
                Dim lines() As String = IO.File.ReadAllLines(path)
                Dim regdate As String
                For Each line As String In lines
                    Dim arr() As String = line.Split(",")
                    If arr(0).Contains(Clkname) Then
                        regdate = DecypherRegDate(arr(1))
                        tpPC.ProductNumber = "Eval"
                        tpPC.SerialNumber = "00000"
                        ' DateNumber takes the third dash-separated field of the stored key. For
                        ' "Eval-00000-X-T000-0A00A0" that field is X, the encoded date.
                        tpPC.DateNumber = arr(1).Split("-")(2).Trim
                        tpPC.VersionNumber = "T000"
                        tpPC.ClientNumber = "0A00A0"
                        Dim clockdate As DateTime = regdate
                        days = 30 - DateDiff(DateInterval.Day, clockdate, Now)
                        ' Both outcomes close the form without writing, so an expired evaluation
                        ' cannot be restarted from here.
                        If days > 0 Then
                            MsgBox("There are " & days & " days remaining in the evaluation period.", vbInformation)
                            Me.Close()
                            Exit Sub
                        Else
                            MsgBox("The evaluation period on this installation of ZalvaRex PC has expired!", vbInformation)
                            Me.Close()
                            Exit Sub
                        End If
                    End If
                Next
                ' No line matched, so a new evaluation line is built with the encoded current date
                ' as the key's third segment. tpPC is filled to match it.
                regdate = EncryptDate(Now)
                Dim text As String = Clkname & ",Eval-00000-" & regdate & "-T000-0A00A0"
                tpPC.ProductNumber = "Eval"
                tpPC.SerialNumber = "00000"
                tpPC.DateNumber = regdate
                tpPC.VersionNumber = "T000"
                tpPC.ClientNumber = "0A00A0"
                ' regdate is reused as the buffer for the rewritten file. Existing lines are
                ' copied, with blank ones dropped, and each line ends in CRLF.
                regdate = ""
                For n = 0 To lines.GetUpperBound(0)
                    If lines(n).Trim <> "" Then
                        regdate = regdate & lines(n) & vbCrLf
                    End If
                Next
                ' The new line is appended last, and the whole file is replaced in one write.
                regdate = regdate & text & vbCrLf
                IO.File.WriteAllText(path, regdate)
                days = 30
                MsgBox("There are " & days & " days remaining in the evaluation period.", vbInformation)
                Me.Close()
                Exit Sub
            Else
                ' With no PCL file yet, the file is created holding only this station's line,
                ' without a trailing newline.
                Dim regdate As String = EncryptDate(Now)
                Dim text As String = Clkname & ",Eval-00000-" & regdate & "-T000-0A00A0"
                tpPC.ProductNumber = "Eval"
                tpPC.SerialNumber = "00000"
                tpPC.DateNumber = regdate
                tpPC.VersionNumber = "T000"
                tpPC.ClientNumber = "0A00A0"
                IO.File.WriteAllText(path, text)
                days = 30
                MsgBox("There are " & days & " days remaining in the evaluation period.", vbInformation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets retyping overwrite the whole segment.
    ''' </summary>
    Private Sub txtSN1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSN1.GotFocus
        txtSN1.SelectAll()
    End Sub

    ''' <summary>
    ''' Revalidates after every keystroke, then moves to the next box once four characters are
    ''' present. The SelectedText check keeps focus when the whole text is selected, so tabbing back
    ''' into a full box does not jump forward again.
    ''' </summary>
    Private Sub txtSN1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSN1.KeyUp
        SetValidStatus()
        If txtSN1.Text.Length = 4 And txtSN1.SelectedText.Length <> 4 Then
            txtSN2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Joins the boxes as "AAAA-BBBBB-CCCCC-DDDD-EEEEEE", 28 characters with dashes. A valid key
    ''' enables and focuses OK. A full-length invalid key shows the invalid label and returns focus
    ''' to the first box. An incomplete key hides both labels.
    ''' </summary>
    Public Sub SetValidStatus()
        If CheckTextBoxes() Then
            Dim number As String = txtSN1.Text & "-" & txtSN2.Text & "-" & txtSN3.Text & "-" & txtSN4.Text & "-" & txtSN5.Text
            If ValidatePCSerialNumber(number) = "Valid" Then
                Me.lblValid.Visible = True
                Me.lblInValid.Visible = False
                Me.btnOK.Enabled = True
                Me.btnOK.Focus()
            Else
                Me.lblValid.Visible = False
                Me.lblInValid.Visible = True
                Me.btnOK.Enabled = False
                txtSN1.Focus()
            End If
        Else
            Me.btnOK.Enabled = False
            Me.lblValid.Visible = False
            Me.lblInValid.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' True only when the lengths are exactly 4, 5, 5, 4 and 6. retval is never changed, so
    ''' reaching the end means every length matched.
    ''' </summary>
    Public Function CheckTextBoxes() As Boolean
        Dim retval As Boolean = True
        If txtSN1.Text.Length <> 4 Then
            Return False
        End If
        If txtSN2.Text.Length <> 5 Then
            Return False
        End If
        If txtSN3.Text.Length <> 5 Then
            Return False
        End If
        If txtSN4.Text.Length <> 4 Then
            Return False
        End If
        If txtSN5.Text.Length <> 6 Then
            Return False
        End If
        Return retval
    End Function

    Private Sub txtSN2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSN2.GotFocus
        txtSN2.SelectAll()
    End Sub

    ''' <summary>
    ''' Same pattern as the first box, advancing after five characters.
    ''' </summary>
    Private Sub txtSN2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSN2.KeyUp
        SetValidStatus()
        If txtSN2.Text.Length = 5 And txtSN2.SelectedText.Length <> 5 Then
            txtSN3.Focus()
        End If
    End Sub

    Private Sub txtSN3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSN3.GotFocus
        txtSN3.SelectAll()
    End Sub

    ''' <summary>
    ''' Advances to the fourth box after five characters.
    ''' </summary>
    Private Sub txtSN3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSN3.KeyUp
        SetValidStatus()
        If txtSN3.Text.Length = 5 And txtSN3.SelectedText.Length <> 5 Then
            txtSN4.Focus()
        End If
    End Sub

    Private Sub txtSN4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSN4.GotFocus
        txtSN4.SelectAll()
    End Sub

    ''' <summary>
    ''' Advances to the last box after four characters.
    ''' </summary>
    Private Sub txtSN4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSN4.KeyUp
        SetValidStatus()
        If txtSN4.Text.Length = 4 And txtSN4.SelectedText.Length <> 4 Then
            txtSN5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Revalidates after each keystroke in the six-character last box.
    ''' </summary>
    Private Sub txtSN5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSN5.KeyUp
        SetValidStatus()
        If txtSN5.Text.Length = 6 And txtSN5.SelectedText.Length <> 6 Then
            txtSN5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves an entered key, subject to a seat limit. The first segment sets the limit: 2701 allows
    ''' 1, 2705 allows 5, 2710 allows 10, 2725 allows 25 and 2750 allows 50. In the database branch
    ''' the limit is checked against rows already holding the same five segments.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not ClockStns(ClkIndex).Cloud Then
            Dim count As Integer
            Dim dr As DataRow
            Dim mincount As Integer
            ' count covers every row with this exact key, including this station's own row if it
            ' already holds that key.
            dt2700 = ta2700.GetDataByPCSN(txtSN1.Text, txtSN2.Text, txtSN3.Text, txtSN4.Text, txtSN5.Text)
            count = dt2700.Rows.Count
            Select Case txtSN1.Text
                Case "2701"
                    mincount = 1
                Case "2705"
                    mincount = 5
                Case "2710"
                    mincount = 10
                Case "2725"
                    mincount = 25
                Case "2750"
                    mincount = 50
            End Select
            ' Re-queried after counting so that dt2700 now holds this station's row for editing.
            dt2700 = ta2700.GetDataByComputerName(ClockStns(ClkIndex).Number)
            ' For example, a 2705 key already on 5 rows is refused, while 4 rows let it through.
            If count >= mincount Then
                MsgBox("This license number has already been registered on " & mincount _
                       & " other PCs!" & vbCrLf & vbCrLf & "You can either purchase another set" _
                       & " of client licenses, or remove a registered license by using the " _
                       & "ZalvaRex PC Administration option in the tpCentral program.", vbInformation)
                Exit Sub
            Else
                ' Reuses this station's row when one exists, overwriting the evaluation data.
                ' Unlike the evaluation row, EnableViewTransactions is set to True.
                If dt2700.Rows.Count > 0 Then
                    dr = dt2700.Rows.Item(0)
                Else
                    dr = dt2700.NewRow
                End If
                dr.Item("ComputerName") = SystemInformation.ComputerName
                dr.Item("ProductNumber") = txtSN1.Text
                dr.Item("SerialNumber") = txtSN2.Text
                dr.Item("DateNumber") = txtSN3.Text
                dr.Item("VersionNumber") = txtSN4.Text
                dr.Item("ClientNumber") = txtSN5.Text
                dr.Item("FirstName") = " "
                dr.Item("LastName") = " "
                dr.Item("CompanyName") = " "
                dr.Item("RegisterDate") = Now()
                dr.Item("EnableIDEntry") = True
                dr.Item("EnableiButtonPresenceOnly") = False
                dr.Item("EnableInOut") = True
                dr.Item("EnableKeypad") = True
                dr.Item("EnableMinimize") = False
                dr.Item("EnableOnSiteOffsite") = False
                dr.Item("EnableOnStartup") = False
                dr.Item("HotKey") = 0
                dr.Item("Password") = ""
                dr.Item("EnableBiometrics") = False
                dr.Item("EnableMessaging") = False
                dr.Item("EnablePassword") = False
                dr.Item("EnablePINEntry") = False
                dr.Item("EnableViewTransactions") = True
                dr.Item("EnableHoursDisplay") = True
                dr.Item("Location") = ""
                dr.Item("EnableLocation") = False
                dr.Item("ClockName") = SystemInformation.ComputerName
                ' Only a new row is added. An edited existing row is already in the table, and
                ' Update writes either case.
                If dt2700.Rows.Count = 0 Then
                    dt2700.Rows.Add(dr)
                End If
                ta2700.Update(dt2700)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            ' Cloud branch. tpPC receives the entered segments before any check. The file is then
            ' scanned to count lines holding the full key and to turn this station's evaluation
            ' line into a licensed one.
            Dim CounterValue As Boolean = False
            Dim tpPCCounter As Integer
            Dim mincount As Integer
            Dim clockNumber As String
            Dim newclockNumber As String = txtSN1.Text & "-" & txtSN2.Text & "-" & txtSN3.Text & "-" & txtSN4.Text & "-" & txtSN5.Text

            tpPC.ProductNumber = txtSN1.Text
            tpPC.SerialNumber = txtSN2.Text
            tpPC.DateNumber = txtSN3.Text
            tpPC.VersionNumber = txtSN4.Text
            tpPC.ClientNumber = txtSN5.Text
            tpPC.FirstName = ""
            tpPC.LastName = ""
            tpPC.CompanyName = ""
            tpPC.RegisterDate = ""
            clockNumber = ClockStns(ClkIndex).Number

            Dim path As String = ""

            If Not IO.Directory.Exists(tpCloudPath.PCPath) Then
                IO.Directory.CreateDirectory(tpCloudPath.PCPath)
            End If
            path = System.IO.Path.Combine(tpCloudPath.PCPath, "PCL")

            If IO.File.Exists(path) Then
                Dim arr() As String = IO.File.ReadAllLines(path)
                tpPCCounter = 0
                For y = 0 To arr.GetUpperBound(0)
                    If arr(y).Contains(newclockNumber) Then
                        tpPCCounter += 1
                    End If
                    ' An evaluation line is rewritten in place as "station,key". It was tested for
                    ' the key before being rewritten, so it does not count against the limit in
                    ' this pass.
                    If arr(y).Contains(clockNumber) And arr(y).Contains("Eval") Then
                        arr(y) = clockNumber & "," & newclockNumber
                        CounterValue = True
                    End If
                Next
                Select Case txtSN1.Text
                    Case "2701"
                        mincount = 1
                    Case "2705"
                        mincount = 5
                    Case "2710"
                        mincount = 10
                    Case "2725"
                        mincount = 25
                    Case "2750"
                        mincount = 50
                End Select
                ' At the limit the entry is refused, the boxes are cleared and focus returns for a
                ' new key; the file is left unchanged.
                If tpPCCounter >= mincount Then
                    MsgBox("This license number has already been registered on " & mincount _
                           & " other PCs!" & vbCrLf & vbCrLf & "You can either purchase another set" _
                           & " of client licenses, or remove a registered license by using the " _
                           & "ZalvaRex PC Administration option in the tpCentral program.", vbInformation)
                    txtSN1.Text = ""
                    txtSN2.Text = ""
                    txtSN3.Text = ""
                    txtSN4.Text = ""
                    txtSN5.Text = ""
                    txtSN1.Focus()
                    Exit Sub
                End If
                ' After converting an evaluation line, the whole array is written back, blank
                ' lines included, and the form closes with OK.
                If CounterValue Then
                    IO.File.WriteAllLines(path, arr)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                    Exit Sub
                End If
                ' With no evaluation line to convert, a new line is appended. Blank lines are
                ' dropped and there is no trailing newline.
                Dim tempStr As String = ""
                For x = 0 To arr.GetUpperBound(0)
                    If arr(x).Trim <> "" Then
                        tempStr &= arr(x) & vbCrLf
                    End If
                Next
                tempStr &= clockNumber & "," & newclockNumber
                IO.File.WriteAllText(path, tempStr)
            Else
                Dim txt As String = clockNumber & "," & newclockNumber
                IO.File.WriteAllText(path, txt)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

        ' Shared exit for a successful database save and for the cloud append and create paths.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The hidden spot shows the name and key this station is registered under, as the database or
    ''' the PCL file holds them, for the user to quote; it changes neither.
    ''' </summary>
    Private Sub lblSecret_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSecret.DoubleClick
        Dim key As String = ""
        If Not ClockStns(ClkIndex).Cloud Then
            dt2700 = ta2700.GetDataByComputerName(ClockStns(ClkIndex).Number)
            If dt2700.Rows.Count > 0 Then key = GetPCSNFromDatabase(dt2700.Rows(0))
        ElseIf IO.File.Exists(IO.Path.Combine(tpCloudPath.PCPath, "PCL")) Then
            For Each line As String In IO.File.ReadAllLines(IO.Path.Combine(tpCloudPath.PCPath, "PCL"))
                ' The loop does not stop at a match, so the last line for this station supplies
                ' the key shown.
                If line.Split(",")(0).Trim = ClockStns(ClkIndex).Number Then key = line.Split(",")(1).Trim
            Next
        End If
        MsgBox(ClockStns(ClkIndex).Number & vbCrLf & key, vbInformation)
    End Sub

    ''' <summary>
    ''' Cancel result tells the caller that no license was accepted.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
