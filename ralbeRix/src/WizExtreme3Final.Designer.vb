<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizExtreme3Final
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
        Me.lblStep2Bullet1 = New System.Windows.Forms.Label()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnPrev = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picNewClock = New System.Windows.Forms.PictureBox()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.gboxNewClock = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblLogicalName = New System.Windows.Forms.Label()
        Me.lblUSBdrive = New System.Windows.Forms.Label()
        Me.picUSBDrive = New System.Windows.Forms.PictureBox()
        Me.LblCompanyName = New System.Windows.Forms.Label()
        Me.lblNo1 = New System.Windows.Forms.Label()
        Me.lblChk1 = New System.Windows.Forms.Label()
        Me.lblStep1Text = New System.Windows.Forms.Label()
        Me.lblNo2 = New System.Windows.Forms.Label()
        Me.lblChk2 = New System.Windows.Forms.Label()
        Me.lblStep2Text = New System.Windows.Forms.Label()
        Me.lblNo3 = New System.Windows.Forms.Label()
        Me.lblChk3 = New System.Windows.Forms.Label()
        Me.lblStep3Text = New System.Windows.Forms.Label()
        Me.tmrDrive = New System.Windows.Forms.Timer(Me.components)
        Me.LLInit = New System.Windows.Forms.LinkLabel()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNewClock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxNewClock.SuspendLayout()
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStep2Bullet1
        '
        Me.lblStep2Bullet1.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Bullet1.Enabled = False
        Me.lblStep2Bullet1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Bullet1.Location = New System.Drawing.Point(209, 190)
        Me.lblStep2Bullet1.Name = "lblStep2Bullet1"
        Me.lblStep2Bullet1.Size = New System.Drawing.Size(407, 32)
        Me.lblStep2Bullet1.TabIndex = 18
        Me.lblStep2Bullet1.Text = "Tap the management iButton to the IN probe.  When the LEDs stop flashing, remove " & _
            "the USB drive." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'picIcon
        '
        Me.picIcon.Image = My.Resources.Resources.Extreme_Icon
        Me.picIcon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picIcon.Location = New System.Drawing.Point(22, 12)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(90, 111)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIcon.TabIndex = 136
        Me.picIcon.TabStop = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(32, 467)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 28)
        Me.BtnCancel.TabIndex = 139
        Me.BtnCancel.Text = "Exit Wizard"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnPrev
        '
        Me.BtnPrev.Location = New System.Drawing.Point(421, 467)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.Size = New System.Drawing.Size(80, 28)
        Me.BtnPrev.TabIndex = 138
        Me.BtnPrev.Text = "<< Prev"
        Me.BtnPrev.UseVisualStyleBackColor = True
        '
        'BtnNext
        '
        Me.BtnNext.Enabled = False
        Me.BtnNext.Location = New System.Drawing.Point(536, 467)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(80, 28)
        Me.BtnNext.TabIndex = 137
        Me.BtnNext.Text = "Finish"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(168, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(263, 24)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "Collect Info from New Clock"
        '
        'picNewClock
        '
        Me.picNewClock.Image = My.Resources.Resources.Extreme_Icon
        Me.picNewClock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picNewClock.Location = New System.Drawing.Point(17, 30)
        Me.picNewClock.Name = "picNewClock"
        Me.picNewClock.Size = New System.Drawing.Size(94, 111)
        Me.picNewClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNewClock.TabIndex = 142
        Me.picNewClock.TabStop = False
        '
        'lblSN
        '
        Me.lblSN.AutoSize = True
        Me.lblSN.BackColor = System.Drawing.Color.Transparent
        Me.lblSN.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN.Location = New System.Drawing.Point(226, 83)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(66, 16)
        Me.lblSN.TabIndex = 144
        Me.lblSN.Text = "2830-00000"
        '
        'gboxNewClock
        '
        Me.gboxNewClock.Controls.Add(Me.Label8)
        Me.gboxNewClock.Controls.Add(Me.Label7)
        Me.gboxNewClock.Controls.Add(Me.lblLogicalName)
        Me.gboxNewClock.Controls.Add(Me.lblSN)
        Me.gboxNewClock.Controls.Add(Me.picNewClock)
        Me.gboxNewClock.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxNewClock.Location = New System.Drawing.Point(192, 293)
        Me.gboxNewClock.Name = "gboxNewClock"
        Me.gboxNewClock.Size = New System.Drawing.Size(424, 152)
        Me.gboxNewClock.TabIndex = 146
        Me.gboxNewClock.TabStop = False
        Me.gboxNewClock.Text = "New Station"
        Me.gboxNewClock.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(117, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 14)
        Me.Label8.TabIndex = 147
        Me.Label8.Text = "Serial Number:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(117, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 14)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "Logical Name:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLogicalName
        '
        Me.lblLogicalName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogicalName.Location = New System.Drawing.Point(226, 56)
        Me.lblLogicalName.Name = "lblLogicalName"
        Me.lblLogicalName.Size = New System.Drawing.Size(98, 14)
        Me.lblLogicalName.TabIndex = 145
        Me.lblLogicalName.Text = "Logical Name"
        '
        'lblUSBdrive
        '
        Me.lblUSBdrive.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSBdrive.Location = New System.Drawing.Point(22, 140)
        Me.lblUSBdrive.Name = "lblUSBdrive"
        Me.lblUSBdrive.Size = New System.Drawing.Size(90, 16)
        Me.lblUSBdrive.TabIndex = 155
        Me.lblUSBdrive.Text = "Drive: C:"
        Me.lblUSBdrive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picUSBDrive
        '
        Me.picUSBDrive.Image = My.Resources.Resources.USBIcon2_right
        Me.picUSBDrive.Location = New System.Drawing.Point(37, 159)
        Me.picUSBDrive.Name = "picUSBDrive"
        Me.picUSBDrive.Size = New System.Drawing.Size(62, 39)
        Me.picUSBDrive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUSBDrive.TabIndex = 154
        Me.picUSBDrive.TabStop = False
        Me.picUSBDrive.Visible = False
        '
        'LblCompanyName
        '
        Me.LblCompanyName.AutoSize = True
        Me.LblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LblCompanyName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyName.Location = New System.Drawing.Point(140, 73)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(327, 16)
        Me.LblCompanyName.TabIndex = 156
        Me.LblCompanyName.Text = "Perform the following steps to complete the setup process:"
        '
        'lblNo1
        '
        Me.lblNo1.BackColor = System.Drawing.Color.Transparent
        Me.lblNo1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo1.Location = New System.Drawing.Point(168, 107)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(23, 18)
        Me.lblNo1.TabIndex = 159
        Me.lblNo1.Text = "1."
        '
        'lblChk1
        '
        Me.lblChk1.AutoSize = True
        Me.lblChk1.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk1.Location = New System.Drawing.Point(146, 108)
        Me.lblChk1.Name = "lblChk1"
        Me.lblChk1.Size = New System.Drawing.Size(21, 17)
        Me.lblChk1.TabIndex = 158
        Me.lblChk1.Text = "P"
        Me.lblChk1.Visible = False
        '
        'lblStep1Text
        '
        Me.lblStep1Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep1Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1Text.Location = New System.Drawing.Point(189, 107)
        Me.lblStep1Text.Name = "lblStep1Text"
        Me.lblStep1Text.Size = New System.Drawing.Size(394, 34)
        Me.lblStep1Text.TabIndex = 157
        Me.lblStep1Text.Text = "Insert the ZalvaRex USB flash drive into a USB port on this computer. If a windo" & _
            "w appears showing the contents of the drive, close the window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblNo2
        '
        Me.lblNo2.BackColor = System.Drawing.Color.Transparent
        Me.lblNo2.Enabled = False
        Me.lblNo2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo2.Location = New System.Drawing.Point(168, 158)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(23, 18)
        Me.lblNo2.TabIndex = 162
        Me.lblNo2.Text = "2."
        '
        'lblChk2
        '
        Me.lblChk2.AutoSize = True
        Me.lblChk2.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk2.Location = New System.Drawing.Point(147, 159)
        Me.lblChk2.Name = "lblChk2"
        Me.lblChk2.Size = New System.Drawing.Size(21, 17)
        Me.lblChk2.TabIndex = 161
        Me.lblChk2.Text = "P"
        Me.lblChk2.Visible = False
        '
        'lblStep2Text
        '
        Me.lblStep2Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Text.Enabled = False
        Me.lblStep2Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Text.Location = New System.Drawing.Point(189, 159)
        Me.lblStep2Text.Name = "lblStep2Text"
        Me.lblStep2Text.Size = New System.Drawing.Size(447, 18)
        Me.lblStep2Text.TabIndex = 160
        Me.lblStep2Text.Text = "Remove the USB drive and plug it into the USB port on the bottom of the Extreme C" & _
            "lock."
        '
        'lblNo3
        '
        Me.lblNo3.BackColor = System.Drawing.Color.Transparent
        Me.lblNo3.Enabled = False
        Me.lblNo3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo3.Location = New System.Drawing.Point(168, 235)
        Me.lblNo3.Name = "lblNo3"
        Me.lblNo3.Size = New System.Drawing.Size(23, 18)
        Me.lblNo3.TabIndex = 165
        Me.lblNo3.Text = "3."
        '
        'lblChk3
        '
        Me.lblChk3.AutoSize = True
        Me.lblChk3.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk3.Location = New System.Drawing.Point(147, 235)
        Me.lblChk3.Name = "lblChk3"
        Me.lblChk3.Size = New System.Drawing.Size(21, 17)
        Me.lblChk3.TabIndex = 164
        Me.lblChk3.Text = "P"
        Me.lblChk3.Visible = False
        '
        'lblStep3Text
        '
        Me.lblStep3Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep3Text.Enabled = False
        Me.lblStep3Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep3Text.Location = New System.Drawing.Point(189, 235)
        Me.lblStep3Text.Name = "lblStep3Text"
        Me.lblStep3Text.Size = New System.Drawing.Size(379, 45)
        Me.lblStep3Text.TabIndex = 163
        Me.lblStep3Text.Text = "Insert the USB drive into the PC’s USB port. You’ll see the clock’s name and seria" & _
            "l number appear. "
        '
        'tmrDrive
        '
        Me.tmrDrive.Enabled = True
        Me.tmrDrive.Interval = 300
        '
        'LLInit
        '
        Me.LLInit.AutoSize = True
        Me.LLInit.Location = New System.Drawing.Point(10, 400)
        Me.LLInit.Name = "LLInit"
        Me.LLInit.Size = New System.Drawing.Size(157, 16)
        Me.LLInit.TabIndex = 166
        Me.LLInit.TabStop = True
        Me.LLInit.Text = "My USB Drive is not detected?"
        Me.LLInit.Visible = False
        '
        'WizExtreme3Final
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(656, 519)
        Me.Controls.Add(Me.LLInit)
        Me.Controls.Add(Me.lblNo3)
        Me.Controls.Add(Me.lblChk3)
        Me.Controls.Add(Me.lblStep3Text)
        Me.Controls.Add(Me.lblNo2)
        Me.Controls.Add(Me.lblChk2)
        Me.Controls.Add(Me.lblStep2Text)
        Me.Controls.Add(Me.lblNo1)
        Me.Controls.Add(Me.lblChk1)
        Me.Controls.Add(Me.lblStep1Text)
        Me.Controls.Add(Me.LblCompanyName)
        Me.Controls.Add(Me.lblUSBdrive)
        Me.Controls.Add(Me.picUSBDrive)
        Me.Controls.Add(Me.gboxNewClock)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnPrev)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.picIcon)
        Me.Controls.Add(Me.lblStep2Bullet1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "WizExtreme3Final"
        Me.Text = "Add Extreme Clock Wizard"
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNewClock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxNewClock.ResumeLayout(False)
        Me.gboxNewClock.PerformLayout()
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStep2Bullet1 As System.Windows.Forms.Label
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnPrev As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picNewClock As System.Windows.Forms.PictureBox
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents gboxNewClock As System.Windows.Forms.GroupBox
    Friend WithEvents lblUSBdrive As System.Windows.Forms.Label
    Friend WithEvents picUSBDrive As System.Windows.Forms.PictureBox
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents lblChk1 As System.Windows.Forms.Label
    Friend WithEvents lblStep1Text As System.Windows.Forms.Label
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents lblChk2 As System.Windows.Forms.Label
    Friend WithEvents lblStep2Text As System.Windows.Forms.Label
    Friend WithEvents lblNo3 As System.Windows.Forms.Label
    Friend WithEvents lblChk3 As System.Windows.Forms.Label
    Friend WithEvents lblStep3Text As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblLogicalName As System.Windows.Forms.Label
    Friend WithEvents tmrDrive As System.Windows.Forms.Timer
    Friend WithEvents LLInit As System.Windows.Forms.LinkLabel
End Class
