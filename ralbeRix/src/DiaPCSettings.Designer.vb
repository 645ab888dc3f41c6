<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaPCSettings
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chkEnableID = New System.Windows.Forms.CheckBox()
        Me.chkDisplayKeypad = New System.Windows.Forms.CheckBox()
        Me.gboxLocation = New System.Windows.Forms.GroupBox()
        Me.chkEnableLocation = New System.Windows.Forms.CheckBox()
        Me.cboxLocation = New System.Windows.Forms.ComboBox()
        Me.lblClockName = New System.Windows.Forms.Label()
        Me.txtClockName = New System.Windows.Forms.TextBox()
        Me.chkEnablePassword = New System.Windows.Forms.CheckBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.lblSNText = New System.Windows.Forms.Label()
        Me.gboxPassword = New System.Windows.Forms.GroupBox()
        Me.btnLicense = New System.Windows.Forms.Button()
        Me.chkCSV = New System.Windows.Forms.CheckBox()
        Me.picPC = New System.Windows.Forms.PictureBox()
        Me.lblVersionText = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblNoTransText = New System.Windows.Forms.Label()
        Me.lblNoOfTrans = New System.Windows.Forms.Label()
        Me.lblDataLocationText = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.gboxLocation.SuspendLayout()
        Me.gboxPassword.SuspendLayout()
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(157, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 24)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "PC Clock Settings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(257, 641)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 26)
        Me.btnSave.TabIndex = 44
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(361, 641)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 43
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkEnableID
        '
        Me.chkEnableID.AutoSize = True
        Me.chkEnableID.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableID.Location = New System.Drawing.Point(43, 268)
        Me.chkEnableID.Name = "chkEnableID"
        Me.chkEnableID.Size = New System.Drawing.Size(244, 20)
        Me.chkEnableID.TabIndex = 45
        Me.chkEnableID.Text = "Allow Clock In/Out with User ID Number."
        Me.chkEnableID.UseVisualStyleBackColor = True
        '
        'chkDisplayKeypad
        '
        Me.chkDisplayKeypad.AutoSize = True
        Me.chkDisplayKeypad.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayKeypad.Location = New System.Drawing.Point(43, 300)
        Me.chkDisplayKeypad.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkDisplayKeypad.Name = "chkDisplayKeypad"
        Me.chkDisplayKeypad.Size = New System.Drawing.Size(109, 20)
        Me.chkDisplayKeypad.TabIndex = 47
        Me.chkDisplayKeypad.Text = "Display Keypad"
        Me.chkDisplayKeypad.UseVisualStyleBackColor = True
        '
        'gboxLocation
        '
        Me.gboxLocation.Controls.Add(Me.chkEnableLocation)
        Me.gboxLocation.Controls.Add(Me.cboxLocation)
        Me.gboxLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxLocation.Location = New System.Drawing.Point(19, 349)
        Me.gboxLocation.Name = "gboxLocation"
        Me.gboxLocation.Size = New System.Drawing.Size(411, 118)
        Me.gboxLocation.TabIndex = 49
        Me.gboxLocation.TabStop = False
        Me.gboxLocation.Text = "Location"
        '
        'chkEnableLocation
        '
        Me.chkEnableLocation.Location = New System.Drawing.Point(24, 59)
        Me.chkEnableLocation.Name = "chkEnableLocation"
        Me.chkEnableLocation.Size = New System.Drawing.Size(368, 44)
        Me.chkEnableLocation.TabIndex = 1
        Me.chkEnableLocation.Text = "When employees clock in or out assign the following Location to the transaction i" & _
    "nstead of the employees default location." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chkEnableLocation.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkEnableLocation.UseVisualStyleBackColor = True
        '
        'cboxLocation
        '
        Me.cboxLocation.FormattingEnabled = True
        Me.cboxLocation.Location = New System.Drawing.Point(24, 29)
        Me.cboxLocation.Name = "cboxLocation"
        Me.cboxLocation.Size = New System.Drawing.Size(179, 24)
        Me.cboxLocation.TabIndex = 0
        '
        'lblClockName
        '
        Me.lblClockName.AutoSize = True
        Me.lblClockName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClockName.Location = New System.Drawing.Point(22, 230)
        Me.lblClockName.Name = "lblClockName"
        Me.lblClockName.Size = New System.Drawing.Size(75, 16)
        Me.lblClockName.TabIndex = 51
        Me.lblClockName.Text = "Clock Name:"
        '
        'txtClockName
        '
        Me.txtClockName.Location = New System.Drawing.Point(109, 230)
        Me.txtClockName.Name = "txtClockName"
        Me.txtClockName.Size = New System.Drawing.Size(219, 20)
        Me.txtClockName.TabIndex = 50
        '
        'chkEnablePassword
        '
        Me.chkEnablePassword.AutoSize = True
        Me.chkEnablePassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnablePassword.Location = New System.Drawing.Point(25, 23)
        Me.chkEnablePassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkEnablePassword.Name = "chkEnablePassword"
        Me.chkEnablePassword.Size = New System.Drawing.Size(166, 20)
        Me.chkEnablePassword.TabIndex = 52
        Me.chkEnablePassword.Text = "Password Protect Settings"
        Me.chkEnablePassword.UseVisualStyleBackColor = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(63, 54)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(63, 16)
        Me.lblPassword.TabIndex = 54
        Me.lblPassword.Text = "Password:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(134, 54)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(178, 20)
        Me.txtPassword.TabIndex = 53
        Me.txtPassword.Text = "111111111111"
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.AutoSize = True
        Me.lblSerialNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.Location = New System.Drawing.Point(158, 55)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(87, 16)
        Me.lblSerialNumber.TabIndex = 57
        Me.lblSerialNumber.Text = "Serial Number:"
        '
        'lblSNText
        '
        Me.lblSNText.AutoSize = True
        Me.lblSNText.Location = New System.Drawing.Point(254, 55)
        Me.lblSNText.Name = "lblSNText"
        Me.lblSNText.Size = New System.Drawing.Size(36, 16)
        Me.lblSNText.TabIndex = 58
        Me.lblSNText.Text = "2700-"
        '
        'gboxPassword
        '
        Me.gboxPassword.Controls.Add(Me.lblPassword)
        Me.gboxPassword.Controls.Add(Me.txtPassword)
        Me.gboxPassword.Controls.Add(Me.chkEnablePassword)
        Me.gboxPassword.Location = New System.Drawing.Point(19, 482)
        Me.gboxPassword.Name = "gboxPassword"
        Me.gboxPassword.Size = New System.Drawing.Size(415, 101)
        Me.gboxPassword.TabIndex = 77
        Me.gboxPassword.TabStop = False
        '
        'btnLicense
        '
        Me.btnLicense.Location = New System.Drawing.Point(28, 641)
        Me.btnLicense.Name = "btnLicense"
        Me.btnLicense.Size = New System.Drawing.Size(139, 26)
        Me.btnLicense.TabIndex = 78
        Me.btnLicense.Text = "Enter License Number"
        Me.btnLicense.UseVisualStyleBackColor = True
        '
        'chkCSV
        '
        Me.chkCSV.AutoSize = True
        Me.chkCSV.Location = New System.Drawing.Point(43, 599)
        Me.chkCSV.Name = "chkCSV"
        Me.chkCSV.Size = New System.Drawing.Size(350, 20)
        Me.chkCSV.TabIndex = 107
        Me.chkCSV.Text = "Save transactions on the cloud in a .csv file. (Not Recommended)"
        Me.chkCSV.UseVisualStyleBackColor = True
        '
        'picPC
        '
        Me.picPC.Image = My.Resources.Resources.PC_Icon
        Me.picPC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPC.Location = New System.Drawing.Point(20, 14)
        Me.picPC.Name = "picPC"
        Me.picPC.Size = New System.Drawing.Size(90, 111)
        Me.picPC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPC.TabIndex = 41
        Me.picPC.TabStop = False
        '
        'lblVersionText
        '
        Me.lblVersionText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersionText.Location = New System.Drawing.Point(254, 80)
        Me.lblVersionText.Name = "lblVersionText"
        Me.lblVersionText.Size = New System.Drawing.Size(105, 13)
        Me.lblVersionText.TabIndex = 109
        Me.lblVersionText.Text = "0.00"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(191, 80)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(54, 16)
        Me.lblVersion.TabIndex = 108
        Me.lblVersion.Text = "Version:"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNoTransText
        '
        Me.lblNoTransText.Location = New System.Drawing.Point(229, 193)
        Me.lblNoTransText.Name = "lblNoTransText"
        Me.lblNoTransText.Size = New System.Drawing.Size(41, 13)
        Me.lblNoTransText.TabIndex = 111
        Me.lblNoTransText.Text = "0"
        '
        'lblNoOfTrans
        '
        Me.lblNoOfTrans.AutoSize = True
        Me.lblNoOfTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfTrans.Location = New System.Drawing.Point(25, 193)
        Me.lblNoOfTrans.Name = "lblNoOfTrans"
        Me.lblNoOfTrans.Size = New System.Drawing.Size(191, 16)
        Me.lblNoOfTrans.TabIndex = 110
        Me.lblNoOfTrans.Text = "Number of Transactions in queue:"
        Me.lblNoOfTrans.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDataLocationText
        '
        Me.lblDataLocationText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblDataLocationText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataLocationText.Location = New System.Drawing.Point(112, 164)
        Me.lblDataLocationText.Name = "lblDataLocationText"
        Me.lblDataLocationText.Size = New System.Drawing.Size(343, 18)
        Me.lblDataLocationText.TabIndex = 65
        Me.lblDataLocationText.Text = "---"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Data Location:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(458, 685)
        Me.ShapeContainer1.TabIndex = 113
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 38
        Me.LineShape1.X2 = 445
        Me.LineShape1.Y1 = 140
        Me.LineShape1.Y2 = 140
        '
        'DiaPCSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 685)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblDataLocationText)
        Me.Controls.Add(Me.lblNoTransText)
        Me.Controls.Add(Me.lblNoOfTrans)
        Me.Controls.Add(Me.lblVersionText)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.chkCSV)
        Me.Controls.Add(Me.btnLicense)
        Me.Controls.Add(Me.gboxPassword)
        Me.Controls.Add(Me.lblSNText)
        Me.Controls.Add(Me.lblSerialNumber)
        Me.Controls.Add(Me.lblClockName)
        Me.Controls.Add(Me.txtClockName)
        Me.Controls.Add(Me.gboxLocation)
        Me.Controls.Add(Me.chkDisplayKeypad)
        Me.Controls.Add(Me.chkEnableID)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picPC)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaPCSettings"
        Me.Text = "PC Clock Settings"
        Me.gboxLocation.ResumeLayout(False)
        Me.gboxPassword.ResumeLayout(False)
        Me.gboxPassword.PerformLayout()
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picPC As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkEnableID As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayKeypad As System.Windows.Forms.CheckBox
    Friend WithEvents gboxLocation As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnableLocation As System.Windows.Forms.CheckBox
    Friend WithEvents cboxLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblClockName As System.Windows.Forms.Label
    Friend WithEvents txtClockName As System.Windows.Forms.TextBox
    Friend WithEvents chkEnablePassword As System.Windows.Forms.CheckBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents lblSNText As System.Windows.Forms.Label
    Friend WithEvents gboxPassword As System.Windows.Forms.GroupBox
    Friend WithEvents btnLicense As System.Windows.Forms.Button
    Friend WithEvents chkCSV As System.Windows.Forms.CheckBox
    Friend WithEvents lblVersionText As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblNoTransText As System.Windows.Forms.Label
    Friend WithEvents lblNoOfTrans As System.Windows.Forms.Label
    Friend WithEvents lblDataLocationText As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
