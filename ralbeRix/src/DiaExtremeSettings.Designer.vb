<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaExtremeSettings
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
        Me.btnSave = New System.Windows.Forms.Button
        Me.LblMfgDate = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LblFirmwareVersion = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblSerialNumber = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblNoTrans = New System.Windows.Forms.Label
        Me.lblDataLocationText = New System.Windows.Forms.Label
        Me.lblNoOfTrans = New System.Windows.Forms.Label
        Me.lblDataLocation = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.btnGetPastTrans = New System.Windows.Forms.Button
        Me.btnSetClockName = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.LblCompanyName = New System.Windows.Forms.Label
        Me.cboxLocation = New System.Windows.Forms.ComboBox
        Me.picClock = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.chkEnableLocation = New System.Windows.Forms.CheckBox
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(360, 423)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'LblMfgDate
        '
        Me.LblMfgDate.AutoSize = True
        Me.LblMfgDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMfgDate.Location = New System.Drawing.Point(258, 267)
        Me.LblMfgDate.Name = "LblMfgDate"
        Me.LblMfgDate.Size = New System.Drawing.Size(87, 14)
        Me.LblMfgDate.TabIndex = 25
        Me.LblMfgDate.Text = "August 30, 2000"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(121, 266)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 14)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Date of Manufacture:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFirmwareVersion
        '
        Me.LblFirmwareVersion.AutoSize = True
        Me.LblFirmwareVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFirmwareVersion.Location = New System.Drawing.Point(258, 240)
        Me.LblFirmwareVersion.Name = "LblFirmwareVersion"
        Me.LblFirmwareVersion.Size = New System.Drawing.Size(42, 14)
        Me.LblFirmwareVersion.TabIndex = 23
        Me.LblFirmwareVersion.Text = "V00.00"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(121, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 14)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Firmware Version:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(137, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 14)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Company Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSerialNumber
        '
        Me.LblSerialNumber.AutoSize = True
        Me.LblSerialNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerialNumber.Location = New System.Drawing.Point(254, 74)
        Me.LblSerialNumber.Name = "LblSerialNumber"
        Me.LblSerialNumber.Size = New System.Drawing.Size(65, 14)
        Me.LblSerialNumber.TabIndex = 19
        Me.LblSerialNumber.Text = "2830-00000"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(155, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 14)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Serial Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(143, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Clock Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNoTrans
        '
        Me.lblNoTrans.Location = New System.Drawing.Point(258, 293)
        Me.lblNoTrans.Name = "lblNoTrans"
        Me.lblNoTrans.Size = New System.Drawing.Size(164, 22)
        Me.lblNoTrans.TabIndex = 49
        Me.lblNoTrans.Text = "0"
        '
        'lblDataLocationText
        '
        Me.lblDataLocationText.Location = New System.Drawing.Point(129, 371)
        Me.lblDataLocationText.Name = "lblDataLocationText"
        Me.lblDataLocationText.Size = New System.Drawing.Size(293, 23)
        Me.lblDataLocationText.TabIndex = 48
        Me.lblDataLocationText.Text = "---"
        '
        'lblNoOfTrans
        '
        Me.lblNoOfTrans.AutoSize = True
        Me.lblNoOfTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfTrans.Location = New System.Drawing.Point(52, 292)
        Me.lblNoOfTrans.Name = "lblNoOfTrans"
        Me.lblNoOfTrans.Size = New System.Drawing.Size(190, 16)
        Me.lblNoOfTrans.TabIndex = 47
        Me.lblNoOfTrans.Text = "Number of Transactions in queue:"
        Me.lblNoOfTrans.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDataLocation
        '
        Me.lblDataLocation.AutoSize = True
        Me.lblDataLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLocation.Location = New System.Drawing.Point(38, 373)
        Me.lblDataLocation.Name = "lblDataLocation"
        Me.lblDataLocation.Size = New System.Drawing.Size(85, 16)
        Me.lblDataLocation.TabIndex = 46
        Me.lblDataLocation.Text = "Data Location:"
        Me.lblDataLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(155, 128)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(82, 14)
        Me.lblLocation.TabIndex = 50
        Me.lblLocation.Text = "Location:"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(254, 99)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(71, 14)
        Me.lblName.TabIndex = 52
        Me.lblName.Text = "Logical Name"
        '
        'btnGetPastTrans
        '
        Me.btnGetPastTrans.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnGetPastTrans.Location = New System.Drawing.Point(44, 423)
        Me.btnGetPastTrans.Name = "btnGetPastTrans"
        Me.btnGetPastTrans.Size = New System.Drawing.Size(157, 23)
        Me.btnGetPastTrans.TabIndex = 53
        Me.btnGetPastTrans.Text = "Get Past Transactions..."
        Me.btnGetPastTrans.UseVisualStyleBackColor = True
        '
        'btnSetClockName
        '
        Me.btnSetClockName.Location = New System.Drawing.Point(360, 95)
        Me.btnSetClockName.Name = "btnSetClockName"
        Me.btnSetClockName.Size = New System.Drawing.Size(75, 23)
        Me.btnSetClockName.TabIndex = 54
        Me.btnSetClockName.Text = "Change..."
        Me.btnSetClockName.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(261, 423)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 55
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'LblCompanyName
        '
        Me.LblCompanyName.AutoSize = True
        Me.LblCompanyName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyName.Location = New System.Drawing.Point(258, 213)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(101, 14)
        Me.LblCompanyName.TabIndex = 21
        Me.LblCompanyName.Text = "Spectrum Company"
        '
        'cboxLocation
        '
        Me.cboxLocation.FormattingEnabled = True
        Me.cboxLocation.Location = New System.Drawing.Point(257, 124)
        Me.cboxLocation.Name = "cboxLocation"
        Me.cboxLocation.Size = New System.Drawing.Size(178, 24)
        Me.cboxLocation.TabIndex = 56
        '
        'picClock
        '
        Me.picClock.Image = Global.ralbeRix.My.Resources.Resources.Extreme_Icon
        Me.picClock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picClock.Location = New System.Drawing.Point(33, 24)
        Me.picClock.Name = "picClock"
        Me.picClock.Size = New System.Drawing.Size(90, 111)
        Me.picClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClock.TabIndex = 44
        Me.picClock.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(166, 24)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(219, 24)
        Me.lblTitle.TabIndex = 57
        Me.lblTitle.Text = "Extreme Clock Settings"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkEnableLocation
        '
        Me.chkEnableLocation.Location = New System.Drawing.Point(41, 149)
        Me.chkEnableLocation.Name = "chkEnableLocation"
        Me.chkEnableLocation.Size = New System.Drawing.Size(368, 50)
        Me.chkEnableLocation.TabIndex = 58
        Me.chkEnableLocation.Text = "When employees clock in or out assign the selected Location to the transaction i" & _
            "nstead of the employees profile location."
        Me.chkEnableLocation.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkEnableLocation.UseVisualStyleBackColor = True
        '
        'DiaExtremeSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 469)
        Me.Controls.Add(Me.chkEnableLocation)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.cboxLocation)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSetClockName)
        Me.Controls.Add(Me.btnGetPastTrans)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.lblNoTrans)
        Me.Controls.Add(Me.lblDataLocationText)
        Me.Controls.Add(Me.lblNoOfTrans)
        Me.Controls.Add(Me.lblDataLocation)
        Me.Controls.Add(Me.picClock)
        Me.Controls.Add(Me.LblMfgDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LblFirmwareVersion)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblCompanyName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblSerialNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaExtremeSettings"
        Me.Text = "Extreme Clock Settings"
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents LblMfgDate As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblFirmwareVersion As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picClock As System.Windows.Forms.PictureBox
    Friend WithEvents lblNoTrans As System.Windows.Forms.Label
    Friend WithEvents lblDataLocationText As System.Windows.Forms.Label
    Friend WithEvents lblNoOfTrans As System.Windows.Forms.Label
    Friend WithEvents lblDataLocation As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnGetPastTrans As System.Windows.Forms.Button
    Friend WithEvents btnSetClockName As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents cboxLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents chkEnableLocation As System.Windows.Forms.CheckBox
End Class
