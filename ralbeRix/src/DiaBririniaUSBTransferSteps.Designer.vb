<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBririniaUSBTransferSteps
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblCompanyName = New System.Windows.Forms.Label
        Me.lblNo2 = New System.Windows.Forms.Label
        Me.lblNo1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblChk1 = New System.Windows.Forms.Label
        Me.lblChk2 = New System.Windows.Forms.Label
        Me.lblStep1Text = New System.Windows.Forms.Label
        Me.lblStep2Text = New System.Windows.Forms.Label
        Me.lblStep2Bullet2 = New System.Windows.Forms.Label
        Me.lblStep2Bullet1 = New System.Windows.Forms.Label
        Me.tmrDrive = New System.Windows.Forms.Timer(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblUSBdrive = New System.Windows.Forms.Label
        Me.picUSBDrive = New System.Windows.Forms.PictureBox
        Me.picStn2 = New System.Windows.Forms.PictureBox
        Me.LLInit = New System.Windows.Forms.LinkLabel
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(151, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(380, 24)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Transfer Information to Your Bririnia Clock"
        '
        'LblCompanyName
        '
        Me.LblCompanyName.AutoSize = True
        Me.LblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LblCompanyName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyName.Location = New System.Drawing.Point(162, 80)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(295, 16)
        Me.LblCompanyName.TabIndex = 84
        Me.LblCompanyName.Text = "Perform the following steps to complete the process:"
        '
        'lblNo2
        '
        Me.lblNo2.BackColor = System.Drawing.Color.Transparent
        Me.lblNo2.Enabled = False
        Me.lblNo2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo2.Location = New System.Drawing.Point(161, 195)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(23, 18)
        Me.lblNo2.TabIndex = 83
        Me.lblNo2.Text = "2."
        '
        'lblNo1
        '
        Me.lblNo1.BackColor = System.Drawing.Color.Transparent
        Me.lblNo1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNo1.Location = New System.Drawing.Point(161, 121)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(23, 18)
        Me.lblNo1.TabIndex = 82
        Me.lblNo1.Text = "1."
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Enabled = False
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(520, 328)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 28)
        Me.btnOK.TabIndex = 87
        Me.btnOK.Text = "OK"
        '
        'lblChk1
        '
        Me.lblChk1.AutoSize = True
        Me.lblChk1.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk1.Location = New System.Drawing.Point(140, 121)
        Me.lblChk1.Name = "lblChk1"
        Me.lblChk1.Size = New System.Drawing.Size(21, 17)
        Me.lblChk1.TabIndex = 140
        Me.lblChk1.Text = "P"
        Me.lblChk1.Visible = False
        '
        'lblChk2
        '
        Me.lblChk2.AutoSize = True
        Me.lblChk2.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblChk2.Location = New System.Drawing.Point(140, 196)
        Me.lblChk2.Name = "lblChk2"
        Me.lblChk2.Size = New System.Drawing.Size(21, 17)
        Me.lblChk2.TabIndex = 141
        Me.lblChk2.Text = "P"
        Me.lblChk2.Visible = False
        '
        'lblStep1Text
        '
        Me.lblStep1Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep1Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1Text.Location = New System.Drawing.Point(182, 120)
        Me.lblStep1Text.Name = "lblStep1Text"
        Me.lblStep1Text.Size = New System.Drawing.Size(394, 34)
        Me.lblStep1Text.TabIndex = 143
        Me.lblStep1Text.Text = "Insert the ZalvaRex USB flash drive into a USB port on this computer. If a windo" & _
            "w appears showing the contents of the drive, close the window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblStep2Text
        '
        Me.lblStep2Text.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Text.Enabled = False
        Me.lblStep2Text.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Text.Location = New System.Drawing.Point(182, 195)
        Me.lblStep2Text.Name = "lblStep2Text"
        Me.lblStep2Text.Size = New System.Drawing.Size(447, 18)
        Me.lblStep2Text.TabIndex = 146
        Me.lblStep2Text.Text = "Remove the USB drive and plug it into the USB port on the side of the Bririnia clock" & _
            "."
        '
        'lblStep2Bullet2
        '
        Me.lblStep2Bullet2.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Bullet2.Enabled = False
        Me.lblStep2Bullet2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Bullet2.Location = New System.Drawing.Point(199, 266)
        Me.lblStep2Bullet2.Name = "lblStep2Bullet2"
        Me.lblStep2Bullet2.Size = New System.Drawing.Size(418, 58)
        Me.lblStep2Bullet2.TabIndex = 148
        Me.lblStep2Bullet2.Text = "Select ""Read USB Drive"" from the clock’s menu by entering its menu number on the k" & _
            "eypad. The employee data will be transferred from the USB drive to the clock."
        '
        'lblStep2Bullet1
        '
        Me.lblStep2Bullet1.BackColor = System.Drawing.Color.Transparent
        Me.lblStep2Bullet1.Enabled = False
        Me.lblStep2Bullet1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2Bullet1.Location = New System.Drawing.Point(199, 223)
        Me.lblStep2Bullet1.Name = "lblStep2Bullet1"
        Me.lblStep2Bullet1.Size = New System.Drawing.Size(401, 43)
        Me.lblStep2Bullet1.TabIndex = 147
        Me.lblStep2Bullet1.Text = "Enter the Bririnia clock’s administrative menu by pressing ""99"" and then ""OK,"" follow" & _
            "ed by the factory-set password, ""123456"" on the clock’s keypad. "
        '
        'tmrDrive
        '
        Me.tmrDrive.Enabled = True
        Me.tmrDrive.Interval = 300
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(404, 328)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 149
        Me.btnCancel.Text = "Cancel"
        '
        'lblUSBdrive
        '
        Me.lblUSBdrive.Font = New System.Drawing.Font("Trebuchet MS", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSBdrive.Location = New System.Drawing.Point(23, 137)
        Me.lblUSBdrive.Name = "lblUSBdrive"
        Me.lblUSBdrive.Size = New System.Drawing.Size(90, 16)
        Me.lblUSBdrive.TabIndex = 151
        Me.lblUSBdrive.Text = "Drive: C:"
        Me.lblUSBdrive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picUSBDrive
        '
        Me.picUSBDrive.Image = My.Resources.Resources.USBIcon2_right
        Me.picUSBDrive.Location = New System.Drawing.Point(40, 156)
        Me.picUSBDrive.Name = "picUSBDrive"
        Me.picUSBDrive.Size = New System.Drawing.Size(62, 39)
        Me.picUSBDrive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUSBDrive.TabIndex = 150
        Me.picUSBDrive.TabStop = False
        Me.picUSBDrive.Visible = False
        '
        'picStn2
        '
        Me.picStn2.Image = My.Resources.Resources.Bririnia_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(23, 12)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 139
        Me.picStn2.TabStop = False
        '
        'LLInit
        '
        Me.LLInit.AutoSize = True
        Me.LLInit.Location = New System.Drawing.Point(37, 328)
        Me.LLInit.Name = "LLInit"
        Me.LLInit.Size = New System.Drawing.Size(157, 16)
        Me.LLInit.TabIndex = 152
        Me.LLInit.TabStop = True
        Me.LLInit.Text = "My USB Drive is not detected?"
        Me.LLInit.Visible = False
        '
        'DiaBririniaUSBTransferSteps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(654, 386)
        Me.Controls.Add(Me.LLInit)
        Me.Controls.Add(Me.lblUSBdrive)
        Me.Controls.Add(Me.picUSBDrive)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblStep2Bullet2)
        Me.Controls.Add(Me.lblStep2Bullet1)
        Me.Controls.Add(Me.lblStep2Text)
        Me.Controls.Add(Me.lblStep1Text)
        Me.Controls.Add(Me.lblChk2)
        Me.Controls.Add(Me.lblChk1)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblCompanyName)
        Me.Controls.Add(Me.lblNo2)
        Me.Controls.Add(Me.lblNo1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaBririniaUSBTransferSteps"
        Me.Text = "USB Transfer"
        CType(Me.picUSBDrive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblChk1 As System.Windows.Forms.Label
    Friend WithEvents lblChk2 As System.Windows.Forms.Label
    Friend WithEvents lblStep1Text As System.Windows.Forms.Label
    Friend WithEvents lblStep2Text As System.Windows.Forms.Label
    Friend WithEvents lblStep2Bullet2 As System.Windows.Forms.Label
    Friend WithEvents lblStep2Bullet1 As System.Windows.Forms.Label
    Friend WithEvents tmrDrive As System.Windows.Forms.Timer
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblUSBdrive As System.Windows.Forms.Label
    Friend WithEvents picUSBDrive As System.Windows.Forms.PictureBox
    Friend WithEvents LLInit As System.Windows.Forms.LinkLabel
End Class
