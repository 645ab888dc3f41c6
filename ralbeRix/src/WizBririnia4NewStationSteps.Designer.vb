<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizBririnia4NewStationSteps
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizBririnia4NewStationSteps))
        Me.lblNo3 = New System.Windows.Forms.Label
        Me.lblNo2 = New System.Windows.Forms.Label
        Me.lblNo1 = New System.Windows.Forms.Label
        Me.lblChk3 = New System.Windows.Forms.Label
        Me.lblStep2Bullet2 = New System.Windows.Forms.Label
        Me.lblChk2 = New System.Windows.Forms.Label
        Me.lblChk1 = New System.Windows.Forms.Label
        Me.lblStep1Text = New System.Windows.Forms.Label
        Me.lblStep3Text = New System.Windows.Forms.Label
        Me.lblStep2Bullet1 = New System.Windows.Forms.Label
        Me.lblStep2Text = New System.Windows.Forms.Label
        Me.LblCompanyName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gboxNewStation = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblSerialNumber = New System.Windows.Forms.Label
        Me.picBririnia = New System.Windows.Forms.PictureBox
        Me.lblLogicalName = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.tmrDrive = New System.Windows.Forms.Timer(Me.components)
        Me.picStn2 = New System.Windows.Forms.PictureBox
        Me.lblUSBdrive = New System.Windows.Forms.Label
        Me.picUSBDrive = New System.Windows.Forms.PictureBox
        Me.LLInit = New System.Windows.Forms.LinkLabel
        Me.gboxNewStation.SuspendLayout()
        CType(Me.picBririnia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNo3
        '
        Me.lblNo3.BackColor = System.Drawing.Color.Transparent
        Me.lblNo3.Enabled = False
        Me.lblNo3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo3.Location = New System.Drawing.Point(150, 319)
        Me.lblNo3.Name = "lblNo3"
        Me.lblNo3.Size = New System.Drawing.Size(23, 18)
        Me.lblNo3.TabIndex = 102
        Me.lblNo3.Text = "3."
        '
        'lblNo2
        '
        Me.lblNo2.BackColor = System.Drawing.Color.Transparent
        Me.lblNo2.Enabled = False
        Me.lblNo2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo2.Location = New System.Drawing.Point(150, 163)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(23, 18)
        Me.lblNo2.TabIndex = 101
        Me.lblNo2.Text = "2."
        '
        'lblNo1
        '
        Me.lblNo1.BackColor = System.Drawing.Color.Transparent
        Me.lblNo1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo1.Location = New System.Drawing.Point(150, 104)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(23, 18)
        Me.lblNo1.TabIndex = 100
        Me.lblNo1.Text = "1."
        '
        'lblChk3
        '
        Me.lblChk3.AutoSize = True
        Me.lblChk3.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk3.Location = New System.Drawing.Point(129, 319)
        Me.lblChk3.Name = "lblChk3"
        Me.lblChk3.Size = New System.Drawing.Size(21, 17)
        Me.lblChk3.TabIndex = 97
        Me.lblChk3.Text = "P"
        Me.lblChk3.Visible = False
        '
        'lblStep2Bullet2
        '
        Me.lblStep2Bullet2.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Bullet2.Enabled = False
        Me.lblStep2Bullet2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Bullet2.Location = New System.Drawing.Point(192, 229)
        Me.lblStep2Bullet2.Name = "lblStep2Bullet2"
        Me.lblStep2Bullet2.Size = New System.Drawing.Size(418, 73)
        Me.lblStep2Bullet2.TabIndex = 96
        Me.lblStep2Bullet2.Text = resources.GetString("lblStep2Bullet2.Text")
        '
        'lblChk2
        '
        Me.lblChk2.AutoSize = True
        Me.lblChk2.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk2.Location = New System.Drawing.Point(129, 164)
        Me.lblChk2.Name = "lblChk2"
        Me.lblChk2.Size = New System.Drawing.Size(21, 17)
        Me.lblChk2.TabIndex = 95
        Me.lblChk2.Text = "P"
        Me.lblChk2.Visible = False
        '
        'lblChk1
        '
        Me.lblChk1.AutoSize = True
        Me.lblChk1.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk1.Location = New System.Drawing.Point(128, 105)
        Me.lblChk1.Name = "lblChk1"
        Me.lblChk1.Size = New System.Drawing.Size(21, 17)
        Me.lblChk1.TabIndex = 94
        Me.lblChk1.Text = "P"
        Me.lblChk1.Visible = False
        '
        'lblStep1Text
        '
        Me.lblStep1Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep1Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1Text.Location = New System.Drawing.Point(171, 104)
        Me.lblStep1Text.Name = "lblStep1Text"
        Me.lblStep1Text.Size = New System.Drawing.Size(394, 34)
        Me.lblStep1Text.TabIndex = 93
        Me.lblStep1Text.Text = "Insert the ZalvaRex USB drive into a USB port on this computer. If a window appe" & _
            "ars showing the contents of the drive, close the window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblStep3Text
        '
        Me.lblStep3Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep3Text.Enabled = False
        Me.lblStep3Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep3Text.Location = New System.Drawing.Point(171, 319)
        Me.lblStep3Text.Name = "lblStep3Text"
        Me.lblStep3Text.Size = New System.Drawing.Size(379, 45)
        Me.lblStep3Text.TabIndex = 92
        Me.lblStep3Text.Text = "Insert the USB drive into the PC’s USB port.  The clock’s name and serial number " & _
            "will appear below. "
        '
        'lblStep2Bullet1
        '
        Me.lblStep2Bullet1.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Bullet1.Enabled = False
        Me.lblStep2Bullet1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Bullet1.Location = New System.Drawing.Point(192, 186)
        Me.lblStep2Bullet1.Name = "lblStep2Bullet1"
        Me.lblStep2Bullet1.Size = New System.Drawing.Size(401, 43)
        Me.lblStep2Bullet1.TabIndex = 91
        Me.lblStep2Bullet1.Text = "Enter the Bririnia clock's administrative menu by pressing ""99"" and then ""OK,"" follo" & _
            "wed by the factory-set password, ""123456"" on the clock’s keypad. "
        '
        'lblStep2Text
        '
        Me.lblStep2Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Text.Enabled = False
        Me.lblStep2Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Text.Location = New System.Drawing.Point(171, 164)
        Me.lblStep2Text.Name = "lblStep2Text"
        Me.lblStep2Text.Size = New System.Drawing.Size(447, 18)
        Me.lblStep2Text.TabIndex = 90
        Me.lblStep2Text.Text = "Remove the USB drive and plug it into the USB port on the side of the Bririnia clock" & _
            "."
        '
        'LblCompanyName
        '
        Me.LblCompanyName.AutoSize = True
        Me.LblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LblCompanyName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyName.Location = New System.Drawing.Point(129, 78)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(328, 16)
        Me.LblCompanyName.TabIndex = 89
        Me.LblCompanyName.Text = "Perform the following steps to complete the setup process:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(187, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(380, 24)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Transfer Information to Your Bririnia Clock"
        '
        'gboxNewStation
        '
        Me.gboxNewStation.Controls.Add(Me.Label8)
        Me.gboxNewStation.Controls.Add(Me.Label7)
        Me.gboxNewStation.Controls.Add(Me.lblSerialNumber)
        Me.gboxNewStation.Controls.Add(Me.picBririnia)
        Me.gboxNewStation.Controls.Add(Me.lblLogicalName)
        Me.gboxNewStation.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxNewStation.Location = New System.Drawing.Point(182, 367)
        Me.gboxNewStation.Name = "gboxNewStation"
        Me.gboxNewStation.Size = New System.Drawing.Size(358, 145)
        Me.gboxNewStation.TabIndex = 103
        Me.gboxNewStation.TabStop = False
        Me.gboxNewStation.Text = "New Station"
        Me.gboxNewStation.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(130, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 14)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Serial Number:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(130, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 14)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Logical Name:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.Location = New System.Drawing.Point(239, 62)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(98, 14)
        Me.lblSerialNumber.TabIndex = 60
        Me.lblSerialNumber.Text = "4520-000000"
        '
        'picBririnia
        '
        Me.picBririnia.Image = Global.ralbeRix.My.Resources.Resources.Bririnia_Icon
        Me.picBririnia.Location = New System.Drawing.Point(34, 25)
        Me.picBririnia.Name = "picBririnia"
        Me.picBririnia.Size = New System.Drawing.Size(90, 111)
        Me.picBririnia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBririnia.TabIndex = 58
        Me.picBririnia.TabStop = False
        '
        'lblLogicalName
        '
        Me.lblLogicalName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogicalName.Location = New System.Drawing.Point(239, 36)
        Me.lblLogicalName.Name = "lblLogicalName"
        Me.lblLogicalName.Size = New System.Drawing.Size(98, 14)
        Me.lblLogicalName.TabIndex = 59
        Me.lblLogicalName.Text = "Logical Name"
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrev.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrev.Location = New System.Drawing.Point(402, 536)
        Me.btnPrev.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(80, 28)
        Me.btnPrev.TabIndex = 106
        Me.btnPrev.Text = "<< Prev"
        '
        'btnExit
        '
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(31, 536)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 28)
        Me.btnExit.TabIndex = 105
        Me.btnExit.Text = "Exit Wizard"
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(509, 536)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(80, 28)
        Me.btnNext.TabIndex = 104
        Me.btnNext.Text = "Next >>"
        '
        'tmrDrive
        '
        Me.tmrDrive.Enabled = True
        Me.tmrDrive.Interval = 300
        '
        'picStn2
        '
        Me.picStn2.Image = Global.ralbeRix.My.Resources.Resources.Bririnia_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(21, 18)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 139
        Me.picStn2.TabStop = False
        '
        'lblUSBdrive
        '
        Me.lblUSBdrive.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSBdrive.Location = New System.Drawing.Point(22, 147)
        Me.lblUSBdrive.Name = "lblUSBdrive"
        Me.lblUSBdrive.Size = New System.Drawing.Size(90, 16)
        Me.lblUSBdrive.TabIndex = 153
        Me.lblUSBdrive.Text = "Drive: C:"
        Me.lblUSBdrive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picUSBDrive
        '
        Me.picUSBDrive.Image = Global.ralbeRix.My.Resources.Resources.USBIcon2_right
        Me.picUSBDrive.Location = New System.Drawing.Point(37, 166)
        Me.picUSBDrive.Name = "picUSBDrive"
        Me.picUSBDrive.Size = New System.Drawing.Size(62, 39)
        Me.picUSBDrive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUSBDrive.TabIndex = 152
        Me.picUSBDrive.TabStop = False
        Me.picUSBDrive.Visible = False
        '
        'LLInit
        '
        Me.LLInit.AutoSize = True
        Me.LLInit.Location = New System.Drawing.Point(12, 429)
        Me.LLInit.Name = "LLInit"
        Me.LLInit.Size = New System.Drawing.Size(157, 16)
        Me.LLInit.TabIndex = 154
        Me.LLInit.TabStop = True
        Me.LLInit.Text = "My USB Drive is not detected?"
        Me.LLInit.Visible = False
        '
        'WizBririnia4NewStationSteps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(632, 588)
        Me.Controls.Add(Me.LLInit)
        Me.Controls.Add(Me.lblUSBdrive)
        Me.Controls.Add(Me.picUSBDrive)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.gboxNewStation)
        Me.Controls.Add(Me.lblNo3)
        Me.Controls.Add(Me.lblNo2)
        Me.Controls.Add(Me.lblNo1)
        Me.Controls.Add(Me.lblChk3)
        Me.Controls.Add(Me.lblStep2Bullet2)
        Me.Controls.Add(Me.lblChk2)
        Me.Controls.Add(Me.lblChk1)
        Me.Controls.Add(Me.lblStep1Text)
        Me.Controls.Add(Me.lblStep3Text)
        Me.Controls.Add(Me.lblStep2Bullet1)
        Me.Controls.Add(Me.lblStep2Text)
        Me.Controls.Add(Me.LblCompanyName)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "WizBririnia4NewStationSteps"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bririnia Setup Wizard"
        Me.gboxNewStation.ResumeLayout(False)
        Me.gboxNewStation.PerformLayout()
        CType(Me.picBririnia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNo3 As System.Windows.Forms.Label
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents lblChk3 As System.Windows.Forms.Label
    Friend WithEvents lblStep2Bullet2 As System.Windows.Forms.Label
    Friend WithEvents lblChk2 As System.Windows.Forms.Label
    Friend WithEvents lblChk1 As System.Windows.Forms.Label
    Friend WithEvents lblStep1Text As System.Windows.Forms.Label
    Friend WithEvents lblStep3Text As System.Windows.Forms.Label
    Friend WithEvents lblStep2Bullet1 As System.Windows.Forms.Label
    Friend WithEvents lblStep2Text As System.Windows.Forms.Label
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gboxNewStation As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents picBririnia As System.Windows.Forms.PictureBox
    Friend WithEvents lblLogicalName As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents tmrDrive As System.Windows.Forms.Timer
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblUSBdrive As System.Windows.Forms.Label
    Friend WithEvents picUSBDrive As System.Windows.Forms.PictureBox
    Friend WithEvents LLInit As System.Windows.Forms.LinkLabel


End Class
