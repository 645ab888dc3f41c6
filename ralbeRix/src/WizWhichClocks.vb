''' <summary>
''' Wizard step for choosing a clock type. The caller reads the choice from the DialogResult that
''' this form returns.
''' </summary>
Public Class WizWhichClocks

    ' True once Next is setting the DialogResult for the chosen clock type; set first, as setting
    ' DialogResult can raise FormClosing at once (it does under Mono).
    Private mNextClicked As Boolean = False

    ''' <summary>
    ''' Setting Checked raises the radio button's CheckedChanged, so clicking the picture does the
    ''' same as clicking its radio button.
    ''' </summary>
    Private Sub picBririnia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBririnia.Click
        Me.rbBririnia.Checked = True
    End Sub

    Private Sub picExtreme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picExtreme.Click
        Me.rbExtreme.Checked = True
    End Sub

    Private Sub picTap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picTap.Click
        Me.rbTap.Checked = True
    End Sub

    Private Sub picPC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPC.Click
        Me.rbPC.Checked = True
    End Sub
    
    ' -----------------------------------------------------------------------------------------------
    ' Bririnia Radio Button Change
    '
    ' If bririnia is selected show the note panel and information related to picture selected.
    ' -----------------------------------------------------------------------------------------------
    Private Sub rbBririnia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBririnia.CheckedChanged

        ' CheckedChanged fires on the button being cleared as well as the one being set. Only the
        ' newly checked one acts, so each handler must reset every other radio button's colour
        ' itself.
        If Me.rbBririnia.Checked Then

            Me.PnlNote.Visible = True
            Me.lblNote.Text = "Select this option if you want to set up a Bririnia clock."

            ' lblTab sits behind the selected radio button and joins it to PnlNote as one grey
            ' tab. Its top of 168 plus height 53 gives 221, PnlNote's top. Keep those in step if
            ' the panel moves.
            Me.lblTab.Location = New Point(55, 168)
            Me.lblTab.Size = New Size(97, 53)

            ' Only the selected radio button is grey. All the others are set back to white so the
            ' one left over from the previous choice does not stay highlighted.
            Me.lblTab.BackColor = Color.Gainsboro
            Me.rbBririnia.BackColor = Color.Gainsboro
            Me.rbExtreme.BackColor = Color.White
            Me.rbExtremeBlue.BackColor = Color.White
            Me.rbTap.BackColor = Color.White
            Me.rbPC.BackColor = Color.White
            Me.rbPhone.BackColor = Color.White

            ' Next stays disabled from Load until some radio button is checked, so BtnNext_Click
            ' always has a selection.
            Me.BtnNext.Enabled = True

        End If


    End Sub

    ' -----------------------------------------------------------------------------------------------
    ' Extreme Radio Button Change
    '
    ' If Extreme is selected show the note panel and information related to picture selected.
    ' -----------------------------------------------------------------------------------------------
    Private Sub rbExtreme_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbExtreme.CheckedChanged

        If Me.rbExtreme.Checked Then

            Me.PnlNote.Visible = True
            Me.lblNote.Text = "Select this option if you purchased an Extreme clock.  You will need to " & _
                              "use the provided USB drive to set up this clock using this software."

            Me.lblTab.Location = New Point(160, 168)

            Me.lblTab.Size = New Size(97, 53)

            Me.lblTab.BackColor = Color.Gainsboro
            Me.rbBririnia.BackColor = Color.White
            Me.rbExtreme.BackColor = Color.Gainsboro
            Me.rbExtremeBlue.BackColor = Color.White
            Me.rbTap.BackColor = Color.White
            Me.rbPC.BackColor = Color.White
            Me.rbPhone.BackColor = Color.White

            Me.BtnNext.Enabled = True

        End If

    End Sub

    ' -----------------------------------------------------------------------------------------------
    ' Extreme Blue Radio Button Change
    '
    ' If Extreme Blue is selected show the note panel and information related to picture selected.
    ' -----------------------------------------------------------------------------------------------
    Private Sub rbExtremeBlue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbExtremeBlue.CheckedChanged

        If Me.rbExtremeBlue.Checked Then

            Me.PnlNote.Visible = True
            Me.lblNote.Text = "Select this option if you purchased an Extreme Blue clock.  You will need to " & _
                              "use the provided USB drive to set up this clock using this software." & vbCrLf & vbCrLf & _
                              "Note:  It is recommended to use the Extreme Blue App on your smartphone to " & _
                              "communicate with this clock.  It will automatically setup your clock the first time " & _
                              "you collect data as well as sync the date and time with the phone."

            ' Each option sets its own tab position and width to cover its radio button. Extreme
            ' Blue's button runs from 261 to 368, so the tab spans 256 + 112 = 368.
            Me.lblTab.Location = New Point(256, 168)

            Me.lblTab.Size = New Size(112, 53)

            Me.lblTab.BackColor = Color.Gainsboro
            Me.rbBririnia.BackColor = Color.White
            Me.rbExtreme.BackColor = Color.White
            Me.rbExtremeBlue.BackColor = Color.Gainsboro
            Me.rbTap.BackColor = Color.White
            Me.rbPC.BackColor = Color.White
            Me.rbPhone.BackColor = Color.White

            Me.BtnNext.Enabled = True

        End If

    End Sub
    ' -----------------------------------------------------------------------------------------------
    ' Tap Radio Button Change
    '
    ' If TAP + is selected show the note panel and information related to picture selected.
    ' -----------------------------------------------------------------------------------------------
    Private Sub rbTap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTap.CheckedChanged

        If Me.rbTap.Checked Then

            Me.PnlNote.Visible = True
            Me.lblNote.Text = "Select this option if you purchased a Tap+ clock.  You will need to install " & _
                              "the Tap Manager software on any PC within the local " & _
                              "area network that you plan to connect the Tap clock.  Once a Tap clock has " & _
                              "been connected to a PC running the Tap Manager the clock will " & _
                              "appear in the LanriLin." & vbCrLf & vbCrLf & _
                              "Click 'Next' to learn more."

            Me.lblTab.Location = New Point(370, 168)

            Me.lblTab.Size = New Size(87, 53)

            Me.lblTab.BackColor = Color.Gainsboro
            Me.rbBririnia.BackColor = Color.White
            Me.rbExtreme.BackColor = Color.White
            Me.rbExtremeBlue.BackColor = Color.White
            Me.rbTap.BackColor = Color.Gainsboro
            Me.rbPC.BackColor = Color.White
            Me.rbPhone.BackColor = Color.White

            Me.BtnNext.Enabled = True

        End If

    End Sub
    ' -----------------------------------------------------------------------------------------------
    ' ZalvaRex Radio Button Change
    '
    ' If PC ZalvaRex license is selected show the note panel and information related to picture selected.
    ' -----------------------------------------------------------------------------------------------
    Private Sub rbPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPC.CheckedChanged

        If Me.rbPC.Checked Then

            Me.PnlNote.Visible = True
            Me.lblNote.Text = "Select this option if you purchased one or more ZalvaRex PC client licenses.  " & _
                              "You will need to install ZalvaRex PC software on any PC within the local " & _
                              "area network.  A ZalvaRex PC Clock will appear in the LanriLin for every " & _
                              "installation within the network." & vbCrLf & vbCrLf & _
                              "Click 'Next' to learn more."

            Me.lblTab.Location = New Point(465, 168)

            Me.lblTab.Size = New Size(108, 53)

            Me.lblTab.BackColor = Color.Gainsboro
            Me.rbBririnia.BackColor = Color.White
            Me.rbExtreme.BackColor = Color.White
            Me.rbExtremeBlue.BackColor = Color.White
            Me.rbTap.BackColor = Color.White
            Me.rbPC.BackColor = Color.Gainsboro
            Me.rbPhone.BackColor = Color.White

            Me.BtnNext.Enabled = True

        End If

    End Sub
    ' -----------------------------------------------------------------------------------------------
    ' Phone Radio Button Change
    '
    ' If Phone license is selected show the note panel and information related to picture selected.
    ' -----------------------------------------------------------------------------------------------
    Private Sub rbPhone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPhone.CheckedChanged

        If Me.rbPhone.Checked Then

            Me.PnlNote.Visible = True
            Me.lblNote.Text = "Select this option if you want to use one or more Smartphones (Android or iPhone)" & _
                              " with the ZalvaRex software.  Click 'Next' to learn more."

            ' The tab runs from 571 to 571 + 108 = 679, the right edge of PnlNote (54 + 625).
            Me.lblTab.Location = New Point(571, 168)

            Me.lblTab.Size = New Size(108, 53)

            Me.lblTab.BackColor = Color.Gainsboro
            Me.rbBririnia.BackColor = Color.White
            Me.rbExtreme.BackColor = Color.White
            Me.rbExtremeBlue.BackColor = Color.White
            Me.rbTap.BackColor = Color.White
            Me.rbPC.BackColor = Color.White
            Me.rbPhone.BackColor = Color.Gainsboro


            Me.BtnNext.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Each clock type maps to its own DialogResult: Bririnia to Cancel, Extreme to Abort, Extreme
    ''' Blue to No, Tap+ to Retry, PC to Ignore and Smartphone to Yes. The caller must decode the
    ''' same mapping, and a new clock type needs a value not yet used, including OK.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click

        ' All the radio buttons are direct children of the form, so they form one group and at
        ' most one of these branches runs.
        mNextClicked = True
        If rbBririnia.Checked Then

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        End If

        If rbExtreme.Checked Then

            Me.DialogResult = Windows.Forms.DialogResult.Abort

        End If
        If rbExtremeBlue.Checked Then

            Me.DialogResult = Windows.Forms.DialogResult.No

        End If
        If rbTap.Checked Then

            Me.DialogResult = Windows.Forms.DialogResult.Retry

        End If
        If rbPC.Checked Then

            Me.DialogResult = Windows.Forms.DialogResult.Ignore

        End If
        If Me.rbPhone.Checked Then

            Me.DialogResult = Windows.Forms.DialogResult.Yes

        End If
        Me.Close()


    End Sub

    ' Close the dialog
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' OK means nothing was added. No clock type maps to it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' These reset the state the CheckedChanged handlers build: no tab highlight, no note, and no
    ''' Next until a clock is chosen.
    ''' </summary>
    Private Sub WizWhichClocks_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lblTab.BackColor = Color.White
        Me.BtnNext.Enabled = False
        Me.PnlNote.Visible = False

    End Sub

    ' Closing other than through Next means nothing was chosen, so return OK as Exit does.
    Private Sub WizWhichClocks_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not mNextClicked Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub picPhone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPhone.Click
        Me.rbPhone.Checked = True
    End Sub
End Class
