''' <summary>
''' Creates a new member profile together with its linked person record. On load it fills six lookup
''' tables and seeds the name, user ID and iButton boxes from NameDisplay, UserID and iButtonNo.
''' Saving first rejects a user ID or long name that another profile already uses. It then builds a
''' profile row and a person row from the form, linked by one shared person key. Both are written
''' through their table adapters, and only then does the form close with DialogResult OK.
''' </summary>
Public Class FrmProfile


    Private Sub txtNameDisplay_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtNameDisplay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtNameLong_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtNameLong_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtNameLong_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbAutoLunchEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbUserIDEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtIButton_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtIButton_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub txtIButton_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnGetiButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtUserId_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtUserId_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtUserID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub txtUserId_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtUserId_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblUserID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbPINNumberEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtPINNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub FrmProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each table gets only its index and name; on save, the pointer values are read from the
        ' current rows of the matching binding sources.
        taHolidays.FillWithIdxAndName(AlvovexData.tblHolidays)
        taPayType.FillWithIdxAndName(AlvovexData.tblPayType)
        taDepartment.FillWithIdxAndName(AlvovexData.tblDepartment)
        taShift.FillWithIdxAndName(AlvovexData.tblShift)
        taCompany.FillWithIdxAndName(AlvovexData.tblCompany)
        taLocation.FillWithIdxAndName(AlvovexData.tblLocation)

        txtNameLong.Text = NameDisplay
        ' The display name is capped at 15 characters: a 20-character name keeps only its first
        ' 15, and shorter names are copied whole.
        If NameDisplay.Length > 15 Then
            txtNameDisplay.Text = NameDisplay.Substring(0, 15)
        Else
            txtNameDisplay.Text = NameDisplay
        End If
        ' Pads to at least four digits, so "7" shows as "0007"; IDs of four or more characters are
        ' left unchanged.
        txtUserId.Text = UserID.PadLeft(4, "0"c)
        txtiButton.Text = iButtonNo


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        'Verify that User ID is not already assigned
        Dim TaProfile As New alvovexDataTableAdapters.tblProfileTableAdapter
        ' The adapter's connection string is replaced before any query, so every call below uses
        ' the configured database.
        TaProfile.Connection.ConnectionString = My.Settings.TPDataConnectionString
        ' Val reads only the leading number, so "0042" and "42abc" both look up 42, and text with
        ' no leading digits looks up 0. The message names the first matching profile.
        Dim DtProfileTmp As DataTable = TaProfile.GetByUserID(CInt(Val(txtUserId.Text)))
        If DtProfileTmp.Rows.Count > 0 Then
            MsgBox("The User ID " & txtUserId.Text & " is already assigned to " & DtProfileTmp.Rows(0)("NameDisplay"))
            Exit Sub
        End If

        'Verify that profile name is not already assigned
        DtProfileTmp = TaProfile.GetDataByNameLong(txtNameLong.Text.Trim)
        If DtProfileTmp.Rows.Count > 0 Then
            Dim UserID_Tmp As String = CStr(DtProfileTmp.Rows(0)("UserID"))
            ' Pads the existing profile's ID for display, so 42 is reported as "0042".
            UserID_Tmp = UserID_Tmp.PadLeft(4, "0"c)
            MsgBox("The Profile Name """ & txtNameLong.Text & """ is already being used by a profile with User ID: " & UserID_Tmp & vbCrLf & vbCrLf & "Change the Profile Name to be unique.")

            Exit Sub
        End If

        'Add Profile
        DtProfileTmp = TaProfile.GetData
        Dim RowProfile As DataRow = DtProfileTmp.NewRow
        With RowProfile
            .Item("idxProfile") = TPGENPRIMARYKEY()
            ' Stores the numeric value, so "0042" is saved as 42, which matches the duplicate
            ' check above.
            .Item("UserID") = Val(txtUserId.Text)
            .Item("NameDisplay") = txtNameDisplay.Text
            .Item("NameLong") = txtNameLong.Text

            'Add iButton, Active, etc.
            .Item("Active") = True
            .Item("Profiletype") = KntProfileType.Member
            ' The iButton text is split only when it is exactly 16 characters long. For "AA" +
            ' twelve zeros + "BB", iButtonCS is "AA", iButton is the twelve zeros and
            ' iButtonFamily is "BB". Any other length leaves all three columns unset.
            If txtiButton.Text.Length = 16 Then
                .Item("iButton") = txtiButton.Text.Substring(2, 12)
                .Item("iButtonFamily") = txtiButton.Text.Substring(14, 2)
                .Item("iButtonCS") = txtiButton.Text.Substring(0, 2)
            End If


            'Add IDEnable, PINEnable, AutoLunch and AutoLunchTime
            .Item("IDEnable") = cbUserIDEnable.Checked
            ' AutoLunch is True only when the box is checked and the time is nonzero. A checked
            ' box with a time of 0 stores 0 and False.
            If cbAutoLunchEnable.Checked = True Then
                .Item("AutoLunchTime") = numUDAutoLunchTime.Value
                If numUDAutoLunchTime.Value = 0 Then
                    .Item("AutoLunch") = False

                Else
                    .Item("AutoLunch") = True
                End If
            Else
                .Item("AutoLunchTime") = 0
                .Item("AutoLunch") = False
            End If

            .Item("PINEnable") = False


            ' Empty optional text boxes leave their columns untouched, so those columns keep the
            ' row's default value.
            If txtQuickbooksID.Text <> "" Then
                .Item("QuickbooksID") = txtQuickbooksID.Text
            End If

            If txtTitle.Text <> "" Then .Item("Title") = txtTitle.Text
            If txtAltID.Text <> "" Then .Item("AltID") = txtAltID.Text

            ' The start and end dates are always cleared explicitly rather than left at a column
            ' default.
            .Item("DateStart") = DBNull.Value
            .Item("DateEnd") = DBNull.Value

            .Item("ForcedInOut") = False


            .Item("SnapToEnable") = cbSnapToEnable.Checked

            .Item("OnTimeEnable") = cbOnTimeEnable.Checked


            'Pay rate
            If IsNumeric(txtPayRate.Text) = False Then
                .Item("PayRate") = 0
            Else
                .Item("PayRate") = txtPayRate.Text
            End If

            'Add Pointer Values
            .Item("ptrCompany") = bsCompany.Current.Item("idxCompany")
            .Item("ptrShift") = bsShift.Current.item("idxShift")
            .Item("ptrDepartment") = bsDepartment.Current.Item("idxDepartment")
            .Item("ptrPayType") = bsPayType.Current.Item("idxPayType")
            .Item("ptrHoliday") = bsHolidays.Current.Item("idxHoliday")
            .Item("ptrLocation") = bsLocation.Current.Item("idxLocation")


            .Item("Deleted") = False
            .Item("Exception") = False

        End With

        'Add Person
        Dim TaPerson As New alvovexDataTableAdapters.tblPersonTableAdapter
        TaPerson.Connection.ConnectionString = My.Settings.TPDataConnectionString
        Dim DtPersonTmp As DataTable = TaPerson.GetData
        Dim RowPerson As DataRow = DtPersonTmp.NewRow
        With RowPerson
            ' One generated key becomes both the person's primary key and the profile's ptrPerson,
            ' which ties the two rows together.
            Dim idxPerson_Tmp As Double = TPGENPRIMARYKEY()
            .Item("idxPerson") = idxPerson_Tmp           'Primary Key
            RowProfile.Item("ptrPerson") = idxPerson_Tmp 'Pointer to person

            If txtFirstName.Text <> "" Then
                .Item("NameFirst") = txtFirstName.Text
            End If
            If txtLastName.Text <> "" Then
                .Item("NameLast") = txtLastName.Text
            End If
            If txtMiddleName.Text <> "" Then
                .Item("NameMiddle") = txtMiddleName.Text
            End If

            RowPerson.Item("NameLong") = txtNameLong.Text.Trim

            ' The words "Address", "Phone" and "SSN" are treated as unfilled placeholder text, so
            ' those columns are not set.
            If txtAddress.Text <> "Address" Then .Item("Address") = txtAddress.Text
            If txtPhone.Text <> "Phone" Then .Item("Phone") = txtPhone.Text
            If txtSSN.Text <> "SSN" Then .Item("SSN") = txtSSN.Text

            .Item("DateBirth") = DBNull.Value

            .Item("Deleted") = False

        End With

        ' Both row additions sit inside the Try, so failures from adding or updating either row
        ' are shown and the form stays open. The person update runs first; if the profile update
        ' then fails, the person row already written is not undone here.
        Try
            DtPersonTmp.Rows.Add(RowPerson)
            DtProfileTmp.Rows.Add(RowProfile)

            TaPerson.Update(CType(DtPersonTmp, alvovexData.tblPersonDataTable))
            TaProfile.Update(CType(DtProfileTmp, alvovexData.tblProfileDataTable))
        Catch ex As Exception
            ' If the rows cannot be saved, the error is shown and the form stays open.
            MsgBox(ex.Message)
            Exit Sub
        End Try


        ' OK is set only after both updates succeed, so the caller can tell a saved profile from a
        ' cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

End Class
