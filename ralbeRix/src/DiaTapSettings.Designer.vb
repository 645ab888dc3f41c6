<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaTapSettings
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtLogicalName = New System.Windows.Forms.TextBox()
        Me.lblSNText = New System.Windows.Forms.Label()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gboxPassword = New System.Windows.Forms.GroupBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.chkEnablePassword = New System.Windows.Forms.CheckBox()
        Me.chkEnableLocation = New System.Windows.Forms.CheckBox()
        Me.cboxLocation = New System.Windows.Forms.ComboBox()
        Me.chkCSV = New System.Windows.Forms.CheckBox()
        Me.chkSyncTime = New System.Windows.Forms.CheckBox()
        Me.picStn1 = New System.Windows.Forms.PictureBox()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblVersionText = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblMfgText = New System.Windows.Forms.Label()
        Me.lblMfgDate = New System.Windows.Forms.Label()
        Me.lblNoTransText = New System.Windows.Forms.Label()
        Me.lblNoOfTrans = New System.Windows.Forms.Label()
        Me.lblDataLocationText = New System.Windows.Forms.Label()
        Me.lblDataLocation = New System.Windows.Forms.Label()
        Me.gboxPassword.SuspendLayout()
        CType(Me.picStn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(244, 563)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 28)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(358, 563)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(79, 28)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(167, 96)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(75, 16)
        Me.lblName.TabIndex = 39
        Me.lblName.Text = "Clock Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLogicalName
        '
        Me.txtLogicalName.Location = New System.Drawing.Point(248, 96)
        Me.txtLogicalName.Name = "txtLogicalName"
        Me.txtLogicalName.Size = New System.Drawing.Size(142, 20)
        Me.txtLogicalName.TabIndex = 41
        '
        'lblSNText
        '
        Me.lblSNText.AutoSize = True
        Me.lblSNText.Location = New System.Drawing.Point(245, 68)
        Me.lblSNText.Name = "lblSNText"
        Me.lblSNText.Size = New System.Drawing.Size(36, 16)
        Me.lblSNText.TabIndex = 81
        Me.lblSNText.Text = "2880-"
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.AutoSize = True
        Me.lblSerialNumber.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.Location = New System.Drawing.Point(155, 68)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(87, 16)
        Me.lblSerialNumber.TabIndex = 80
        Me.lblSerialNumber.Text = "Serial Number:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(138, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 24)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "Tap+ Clock Settings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gboxPassword
        '
        Me.gboxPassword.Controls.Add(Me.lblPassword)
        Me.gboxPassword.Controls.Add(Me.txtPassword)
        Me.gboxPassword.Controls.Add(Me.chkEnablePassword)
        Me.gboxPassword.Location = New System.Drawing.Point(44, 294)
        Me.gboxPassword.Name = "gboxPassword"
        Me.gboxPassword.Size = New System.Drawing.Size(415, 103)
        Me.gboxPassword.TabIndex = 84
        Me.gboxPassword.TabStop = False
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(59, 46)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(63, 16)
        Me.lblPassword.TabIndex = 54
        Me.lblPassword.Text = "Password:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(82, 65)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(178, 20)
        Me.txtPassword.TabIndex = 53
        Me.txtPassword.Text = "************"
        '
        'chkEnablePassword
        '
        Me.chkEnablePassword.AutoSize = True
        Me.chkEnablePassword.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnablePassword.Location = New System.Drawing.Point(25, 20)
        Me.chkEnablePassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkEnablePassword.Name = "chkEnablePassword"
        Me.chkEnablePassword.Size = New System.Drawing.Size(210, 20)
        Me.chkEnablePassword.TabIndex = 52
        Me.chkEnablePassword.Text = "Password Protect Remote Settings"
        Me.chkEnablePassword.UseVisualStyleBackColor = True
        '
        'chkEnableLocation
        '
        Me.chkEnableLocation.Location = New System.Drawing.Point(69, 244)
        Me.chkEnableLocation.Name = "chkEnableLocation"
        Me.chkEnableLocation.Size = New System.Drawing.Size(368, 44)
        Me.chkEnableLocation.TabIndex = 1
        Me.chkEnableLocation.Text = "When employees clock in or out assign the above Location to the transaction inste" & _
            "ad of the employees default location." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chkEnableLocation.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkEnableLocation.UseVisualStyleBackColor = True
        '
        'cboxLocation
        '
        Me.cboxLocation.FormattingEnabled = True
        Me.cboxLocation.Location = New System.Drawing.Point(248, 153)
        Me.cboxLocation.Name = "cboxLocation"
        Me.cboxLocation.Size = New System.Drawing.Size(142, 24)
        Me.cboxLocation.TabIndex = 0
        '
        'chkCSV
        '
        Me.chkCSV.AutoSize = True
        Me.chkCSV.Location = New System.Drawing.Point(69, 454)
        Me.chkCSV.Name = "chkCSV"
        Me.chkCSV.Size = New System.Drawing.Size(350, 20)
        Me.chkCSV.TabIndex = 106
        Me.chkCSV.Text = "Save transactions on the cloud in a .csv file. (Not Recommended)"
        Me.chkCSV.UseVisualStyleBackColor = True
        '
        'chkSyncTime
        '
        Me.chkSyncTime.AutoSize = True
        Me.chkSyncTime.Location = New System.Drawing.Point(69, 413)
        Me.chkSyncTime.Name = "chkSyncTime"
        Me.chkSyncTime.Size = New System.Drawing.Size(271, 20)
        Me.chkSyncTime.TabIndex = 107
        Me.chkSyncTime.Text = "Synchronize Tap with PC's clock when connected"
        Me.chkSyncTime.UseVisualStyleBackColor = True
        '
        'picStn1
        '
        Me.picStn1.Image = My.Resources.Resources.Tap_Icon
        Me.picStn1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn1.Location = New System.Drawing.Point(12, 12)
        Me.picStn1.Name = "picStn1"
        Me.picStn1.Size = New System.Drawing.Size(90, 111)
        Me.picStn1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn1.TabIndex = 38
        Me.picStn1.TabStop = False
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(180, 153)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(59, 16)
        Me.lblLocation.TabIndex = 108
        Me.lblLocation.Text = "Location:"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVersionText
        '
        Me.lblVersionText.Location = New System.Drawing.Point(246, 129)
        Me.lblVersionText.Name = "lblVersionText"
        Me.lblVersionText.Size = New System.Drawing.Size(164, 13)
        Me.lblVersionText.TabIndex = 110
        Me.lblVersionText.Text = "0.00"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(185, 126)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(54, 16)
        Me.lblVersion.TabIndex = 109
        Me.lblVersion.Text = "Version:"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMfgText
        '
        Me.lblMfgText.Location = New System.Drawing.Point(250, 184)
        Me.lblMfgText.Name = "lblMfgText"
        Me.lblMfgText.Size = New System.Drawing.Size(164, 13)
        Me.lblMfgText.TabIndex = 112
        Me.lblMfgText.Text = "January 1, 2000"
        '
        'lblMfgDate
        '
        Me.lblMfgDate.AutoSize = True
        Me.lblMfgDate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMfgDate.Location = New System.Drawing.Point(118, 184)
        Me.lblMfgDate.Name = "lblMfgDate"
        Me.lblMfgDate.Size = New System.Drawing.Size(121, 16)
        Me.lblMfgDate.TabIndex = 111
        Me.lblMfgDate.Text = "Date of Manufacture:"
        Me.lblMfgDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNoTransText
        '
        Me.lblNoTransText.Location = New System.Drawing.Point(250, 215)
        Me.lblNoTransText.Name = "lblNoTransText"
        Me.lblNoTransText.Size = New System.Drawing.Size(155, 13)
        Me.lblNoTransText.TabIndex = 114
        Me.lblNoTransText.Text = "0"
        '
        'lblNoOfTrans
        '
        Me.lblNoOfTrans.AutoSize = True
        Me.lblNoOfTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfTrans.Location = New System.Drawing.Point(48, 215)
        Me.lblNoOfTrans.Name = "lblNoOfTrans"
        Me.lblNoOfTrans.Size = New System.Drawing.Size(191, 16)
        Me.lblNoOfTrans.TabIndex = 113
        Me.lblNoOfTrans.Text = "Number of Transactions in queue:"
        Me.lblNoOfTrans.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDataLocationText
        '
        Me.lblDataLocationText.Location = New System.Drawing.Point(167, 504)
        Me.lblDataLocationText.Name = "lblDataLocationText"
        Me.lblDataLocationText.Size = New System.Drawing.Size(257, 10)
        Me.lblDataLocationText.TabIndex = 116
        Me.lblDataLocationText.Text = "---"
        '
        'lblDataLocation
        '
        Me.lblDataLocation.AutoSize = True
        Me.lblDataLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLocation.Location = New System.Drawing.Point(63, 501)
        Me.lblDataLocation.Name = "lblDataLocation"
        Me.lblDataLocation.Size = New System.Drawing.Size(85, 16)
        Me.lblDataLocation.TabIndex = 115
        Me.lblDataLocation.Text = "Data Location:"
        Me.lblDataLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DiaTapSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 612)
        Me.Controls.Add(Me.lblDataLocationText)
        Me.Controls.Add(Me.lblDataLocation)
        Me.Controls.Add(Me.lblNoTransText)
        Me.Controls.Add(Me.lblNoOfTrans)
        Me.Controls.Add(Me.lblMfgText)
        Me.Controls.Add(Me.lblMfgDate)
        Me.Controls.Add(Me.lblVersionText)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.chkEnableLocation)
        Me.Controls.Add(Me.chkSyncTime)
        Me.Controls.Add(Me.cboxLocation)
        Me.Controls.Add(Me.chkCSV)
        Me.Controls.Add(Me.gboxPassword)
        Me.Controls.Add(Me.lblSNText)
        Me.Controls.Add(Me.lblSerialNumber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtLogicalName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.picStn1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaTapSettings"
        Me.Text = "Change Tap Settings"
        Me.gboxPassword.ResumeLayout(False)
        Me.gboxPassword.PerformLayout()
        CType(Me.picStn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents picStn1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtLogicalName As System.Windows.Forms.TextBox
    Friend WithEvents lblSNText As System.Windows.Forms.Label
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gboxPassword As System.Windows.Forms.GroupBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkEnablePassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableLocation As System.Windows.Forms.CheckBox
    Friend WithEvents cboxLocation As System.Windows.Forms.ComboBox
    Friend WithEvents chkCSV As System.Windows.Forms.CheckBox
    Friend WithEvents chkSyncTime As System.Windows.Forms.CheckBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblVersionText As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblMfgText As System.Windows.Forms.Label
    Friend WithEvents lblMfgDate As System.Windows.Forms.Label
    Friend WithEvents lblNoTransText As System.Windows.Forms.Label
    Friend WithEvents lblNoOfTrans As System.Windows.Forms.Label
    Friend WithEvents lblDataLocationText As System.Windows.Forms.Label
    Friend WithEvents lblDataLocation As System.Windows.Forms.Label
End Class
