<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBririniaPastTrans
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DiaBririniaPastTrans))
        Me.lblUSBdrive = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblNo3 = New System.Windows.Forms.Label()
        Me.lblNo2 = New System.Windows.Forms.Label()
        Me.lblNo1 = New System.Windows.Forms.Label()
        Me.lblChk3 = New System.Windows.Forms.Label()
        Me.lblChk2 = New System.Windows.Forms.Label()
        Me.lblChk1 = New System.Windows.Forms.Label()
        Me.lblStep1Text = New System.Windows.Forms.Label()
        Me.lblStep3Text = New System.Windows.Forms.Label()
        Me.lblStep2Text = New System.Windows.Forms.Label()
        Me.LblCompanyName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picUSBDrive = New System.Windows.Forms.PictureBox()
        Me.picStn2 = New System.Windows.Forms.PictureBox()
        Me.tmrDrive = New System.Windows.Forms.Timer(Me.components)
        Me.lblStep2Bullets = New System.Windows.Forms.Label()
        Me.pnlClockSteps = New System.Windows.Forms.Panel()
        Me.LLInit = New System.Windows.Forms.LinkLabel()
        Me.lblStep4Text = New System.Windows.Forms.Label()
        Me.lblNo4 = New System.Windows.Forms.Label()
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClockSteps.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblUSBdrive
        '
        Me.lblUSBdrive.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSBdrive.Location = New System.Drawing.Point(4, 139)
        Me.lblUSBdrive.Name = "lblUSBdrive"
        Me.lblUSBdrive.Size = New System.Drawing.Size(90, 16)
        Me.lblUSBdrive.TabIndex = 173
        Me.lblUSBdrive.Text = "Drive: C:"
        Me.lblUSBdrive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnExit
        '
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(400, 502)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 28)
        Me.btnExit.TabIndex = 169
        Me.btnExit.Text = "Cancel"
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(510, 502)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(80, 28)
        Me.btnNext.TabIndex = 168
        Me.btnNext.Text = "Next >>"
        '
        'lblNo3
        '
        Me.lblNo3.BackColor = System.Drawing.Color.Transparent
        Me.lblNo3.Enabled = False
        Me.lblNo3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo3.Location = New System.Drawing.Point(132, 389)
        Me.lblNo3.Name = "lblNo3"
        Me.lblNo3.Size = New System.Drawing.Size(23, 18)
        Me.lblNo3.TabIndex = 166
        Me.lblNo3.Text = "3."
        '
        'lblNo2
        '
        Me.lblNo2.BackColor = System.Drawing.Color.Transparent
        Me.lblNo2.Enabled = False
        Me.lblNo2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo2.Location = New System.Drawing.Point(132, 155)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(23, 18)
        Me.lblNo2.TabIndex = 165
        Me.lblNo2.Text = "2."
        '
        'lblNo1
        '
        Me.lblNo1.BackColor = System.Drawing.Color.Transparent
        Me.lblNo1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo1.Location = New System.Drawing.Point(132, 96)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(23, 18)
        Me.lblNo1.TabIndex = 164
        Me.lblNo1.Text = "1."
        '
        'lblChk3
        '
        Me.lblChk3.AutoSize = True
        Me.lblChk3.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk3.Location = New System.Drawing.Point(111, 389)
        Me.lblChk3.Name = "lblChk3"
        Me.lblChk3.Size = New System.Drawing.Size(21, 17)
        Me.lblChk3.TabIndex = 163
        Me.lblChk3.Text = "P"
        Me.lblChk3.Visible = False
        '
        'lblChk2
        '
        Me.lblChk2.AutoSize = True
        Me.lblChk2.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk2.Location = New System.Drawing.Point(111, 156)
        Me.lblChk2.Name = "lblChk2"
        Me.lblChk2.Size = New System.Drawing.Size(21, 17)
        Me.lblChk2.TabIndex = 161
        Me.lblChk2.Text = "P"
        Me.lblChk2.Visible = False
        '
        'lblChk1
        '
        Me.lblChk1.AutoSize = True
        Me.lblChk1.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk1.Location = New System.Drawing.Point(110, 97)
        Me.lblChk1.Name = "lblChk1"
        Me.lblChk1.Size = New System.Drawing.Size(21, 17)
        Me.lblChk1.TabIndex = 160
        Me.lblChk1.Text = "P"
        Me.lblChk1.Visible = False
        '
        'lblStep1Text
        '
        Me.lblStep1Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep1Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1Text.Location = New System.Drawing.Point(153, 96)
        Me.lblStep1Text.Name = "lblStep1Text"
        Me.lblStep1Text.Size = New System.Drawing.Size(394, 34)
        Me.lblStep1Text.TabIndex = 159
        Me.lblStep1Text.Text = "Insert the ZalvaRex USB flash drive into a USB port on this computer. If a windo" & _
    "w appears showing the contents of the drive, close the window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblStep3Text
        '
        Me.lblStep3Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep3Text.Enabled = False
        Me.lblStep3Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep3Text.Location = New System.Drawing.Point(153, 389)
        Me.lblStep3Text.Name = "lblStep3Text"
        Me.lblStep3Text.Size = New System.Drawing.Size(379, 45)
        Me.lblStep3Text.TabIndex = 158
        Me.lblStep3Text.Text = "Insert the USB drive into the PC’s USB port. "
        '
        'lblStep2Text
        '
        Me.lblStep2Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Text.Enabled = False
        Me.lblStep2Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Text.Location = New System.Drawing.Point(153, 156)
        Me.lblStep2Text.Name = "lblStep2Text"
        Me.lblStep2Text.Size = New System.Drawing.Size(447, 18)
        Me.lblStep2Text.TabIndex = 156
        Me.lblStep2Text.Text = "Remove the USB drive and plug it into the USB port on the side of the Bririnia Clock." & _
    ""
        '
        'LblCompanyName
        '
        Me.LblCompanyName.AutoSize = True
        Me.LblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LblCompanyName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyName.Location = New System.Drawing.Point(111, 70)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(328, 16)
        Me.LblCompanyName.TabIndex = 155
        Me.LblCompanyName.Text = "Perform the following steps to complete the setup process:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(169, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(380, 24)
        Me.Label1.TabIndex = 154
        Me.Label1.Text = "Transfer Information to Your Bririnia Clock"
        '
        'picUSBDrive
        '
        Me.picUSBDrive.Image = My.Resources.Resources.USBIcon2_right
        Me.picUSBDrive.Location = New System.Drawing.Point(19, 158)
        Me.picUSBDrive.Name = "picUSBDrive"
        Me.picUSBDrive.Size = New System.Drawing.Size(62, 39)
        Me.picUSBDrive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUSBDrive.TabIndex = 172
        Me.picUSBDrive.TabStop = False
        Me.picUSBDrive.Visible = False
        '
        'picStn2
        '
        Me.picStn2.Image = My.Resources.Resources.Bririnia_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(3, 10)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 171
        Me.picStn2.TabStop = False
        '
        'tmrDrive
        '
        Me.tmrDrive.Enabled = True
        Me.tmrDrive.Interval = 300
        '
        'lblStep2Bullets
        '
        Me.lblStep2Bullets.AutoSize = True
        Me.lblStep2Bullets.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Bullets.Enabled = False
        Me.lblStep2Bullets.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Bullets.Location = New System.Drawing.Point(35, 6)
        Me.lblStep2Bullets.Name = "lblStep2Bullets"
        Me.lblStep2Bullets.Size = New System.Drawing.Size(442, 160)
        Me.lblStep2Bullets.TabIndex = 174
        Me.lblStep2Bullets.Text = resources.GetString("lblStep2Bullets.Text")
        '
        'pnlClockSteps
        '
        Me.pnlClockSteps.Controls.Add(Me.lblStep2Bullets)
        Me.pnlClockSteps.Location = New System.Drawing.Point(138, 175)
        Me.pnlClockSteps.Name = "pnlClockSteps"
        Me.pnlClockSteps.Size = New System.Drawing.Size(484, 192)
        Me.pnlClockSteps.TabIndex = 179
        '
        'LLInit
        '
        Me.LLInit.AutoSize = True
        Me.LLInit.Location = New System.Drawing.Point(25, 508)
        Me.LLInit.Name = "LLInit"
        Me.LLInit.Size = New System.Drawing.Size(157, 16)
        Me.LLInit.TabIndex = 180
        Me.LLInit.TabStop = True
        Me.LLInit.Text = "My USB Drive is not detected?"
        Me.LLInit.Visible = False
        '
        'lblStep4Text
        '
        Me.lblStep4Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep4Text.Enabled = False
        Me.lblStep4Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep4Text.Location = New System.Drawing.Point(153, 434)
        Me.lblStep4Text.Name = "lblStep4Text"
        Me.lblStep4Text.Size = New System.Drawing.Size(379, 45)
        Me.lblStep4Text.TabIndex = 181
        Me.lblStep4Text.Text = "Click 'Next' to begin importing the transactions."
        '
        'lblNo4
        '
        Me.lblNo4.BackColor = System.Drawing.Color.Transparent
        Me.lblNo4.Enabled = False
        Me.lblNo4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo4.Location = New System.Drawing.Point(132, 434)
        Me.lblNo4.Name = "lblNo4"
        Me.lblNo4.Size = New System.Drawing.Size(23, 18)
        Me.lblNo4.TabIndex = 182
        Me.lblNo4.Text = "4."
        '
        'DiaBririniaPastTrans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(622, 558)
        Me.Controls.Add(Me.lblNo4)
        Me.Controls.Add(Me.lblStep4Text)
        Me.Controls.Add(Me.LLInit)
        Me.Controls.Add(Me.pnlClockSteps)
        Me.Controls.Add(Me.lblUSBdrive)
        Me.Controls.Add(Me.picUSBDrive)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.lblNo3)
        Me.Controls.Add(Me.lblNo2)
        Me.Controls.Add(Me.lblNo1)
        Me.Controls.Add(Me.lblChk3)
        Me.Controls.Add(Me.lblChk2)
        Me.Controls.Add(Me.lblChk1)
        Me.Controls.Add(Me.lblStep1Text)
        Me.Controls.Add(Me.lblStep3Text)
        Me.Controls.Add(Me.lblStep2Text)
        Me.Controls.Add(Me.LblCompanyName)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaBririniaPastTrans"
        Me.Text = "Get Past Transactions"
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClockSteps.ResumeLayout(False)
        Me.pnlClockSteps.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUSBdrive As System.Windows.Forms.Label
    Friend WithEvents picUSBDrive As System.Windows.Forms.PictureBox
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblNo3 As System.Windows.Forms.Label
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents lblChk3 As System.Windows.Forms.Label
    Friend WithEvents lblChk2 As System.Windows.Forms.Label
    Friend WithEvents lblChk1 As System.Windows.Forms.Label
    Friend WithEvents lblStep1Text As System.Windows.Forms.Label
    Friend WithEvents lblStep3Text As System.Windows.Forms.Label
    Friend WithEvents lblStep2Text As System.Windows.Forms.Label
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tmrDrive As System.Windows.Forms.Timer
    Friend WithEvents lblStep2Bullets As System.Windows.Forms.Label
    Friend WithEvents pnlClockSteps As System.Windows.Forms.Panel
    Friend WithEvents LLInit As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStep4Text As System.Windows.Forms.Label
    Friend WithEvents lblNo4 As System.Windows.Forms.Label

End Class
