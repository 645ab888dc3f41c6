<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaPhoneSettings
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
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblNoTransText = New System.Windows.Forms.Label
        Me.lblDataLocationText = New System.Windows.Forms.Label
        Me.lblSNText = New System.Windows.Forms.Label
        Me.lblNameText = New System.Windows.Forms.Label
        Me.lblNoOfTrans = New System.Windows.Forms.Label
        Me.lblDataLocation = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblPhoneType = New System.Windows.Forms.Label
        Me.lblPhoneTypeHeader = New System.Windows.Forms.Label
        Me.gboxLocation = New System.Windows.Forms.GroupBox
        Me.chkEnableLocation = New System.Windows.Forms.CheckBox
        Me.cboxLocation = New System.Windows.Forms.ComboBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblAppVersion = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnAppSettings = New System.Windows.Forms.Button
        Me.picStn0 = New System.Windows.Forms.PictureBox
        Me.gboxLocation.SuspendLayout()
        CType(Me.picStn0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(268, 411)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblNoTransText
        '
        Me.lblNoTransText.Location = New System.Drawing.Point(248, 318)
        Me.lblNoTransText.Name = "lblNoTransText"
        Me.lblNoTransText.Size = New System.Drawing.Size(164, 13)
        Me.lblNoTransText.TabIndex = 53
        Me.lblNoTransText.Text = "0"
        '
        'lblDataLocationText
        '
        Me.lblDataLocationText.Location = New System.Drawing.Point(134, 350)
        Me.lblDataLocationText.Name = "lblDataLocationText"
        Me.lblDataLocationText.Size = New System.Drawing.Size(359, 36)
        Me.lblDataLocationText.TabIndex = 52
        Me.lblDataLocationText.Text = "---"
        '
        'lblSNText
        '
        Me.lblSNText.Location = New System.Drawing.Point(248, 89)
        Me.lblSNText.Name = "lblSNText"
        Me.lblSNText.Size = New System.Drawing.Size(164, 13)
        Me.lblSNText.TabIndex = 51
        Me.lblSNText.Text = "2880-000000"
        '
        'lblNameText
        '
        Me.lblNameText.Location = New System.Drawing.Point(248, 60)
        Me.lblNameText.Name = "lblNameText"
        Me.lblNameText.Size = New System.Drawing.Size(164, 13)
        Me.lblNameText.TabIndex = 50
        Me.lblNameText.Text = "Clock Name"
        '
        'lblNoOfTrans
        '
        Me.lblNoOfTrans.AutoSize = True
        Me.lblNoOfTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfTrans.Location = New System.Drawing.Point(43, 318)
        Me.lblNoOfTrans.Name = "lblNoOfTrans"
        Me.lblNoOfTrans.Size = New System.Drawing.Size(190, 16)
        Me.lblNoOfTrans.TabIndex = 49
        Me.lblNoOfTrans.Text = "Number of Transactions in queue:"
        Me.lblNoOfTrans.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDataLocation
        '
        Me.lblDataLocation.AutoSize = True
        Me.lblDataLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLocation.Location = New System.Drawing.Point(43, 350)
        Me.lblDataLocation.Name = "lblDataLocation"
        Me.lblDataLocation.Size = New System.Drawing.Size(85, 16)
        Me.lblDataLocation.TabIndex = 48
        Me.lblDataLocation.Text = "Data Location:"
        Me.lblDataLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSN
        '
        Me.lblSN.AutoSize = True
        Me.lblSN.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN.Location = New System.Drawing.Point(155, 89)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(87, 16)
        Me.lblSN.TabIndex = 47
        Me.lblSN.Text = "Serial Number:"
        Me.lblSN.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(201, 60)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(41, 16)
        Me.lblName.TabIndex = 46
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(215, 22)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(182, 24)
        Me.lblTitle.TabIndex = 54
        Me.lblTitle.Text = "Phone App Settings"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPhoneType
        '
        Me.lblPhoneType.Location = New System.Drawing.Point(248, 119)
        Me.lblPhoneType.Name = "lblPhoneType"
        Me.lblPhoneType.Size = New System.Drawing.Size(164, 13)
        Me.lblPhoneType.TabIndex = 79
        Me.lblPhoneType.Text = "iPhone"
        '
        'lblPhoneTypeHeader
        '
        Me.lblPhoneTypeHeader.AutoSize = True
        Me.lblPhoneTypeHeader.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneTypeHeader.Location = New System.Drawing.Point(201, 119)
        Me.lblPhoneTypeHeader.Name = "lblPhoneTypeHeader"
        Me.lblPhoneTypeHeader.Size = New System.Drawing.Size(39, 16)
        Me.lblPhoneTypeHeader.TabIndex = 78
        Me.lblPhoneTypeHeader.Text = "Type:"
        Me.lblPhoneTypeHeader.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gboxLocation
        '
        Me.gboxLocation.Controls.Add(Me.chkEnableLocation)
        Me.gboxLocation.Controls.Add(Me.cboxLocation)
        Me.gboxLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxLocation.Location = New System.Drawing.Point(22, 176)
        Me.gboxLocation.Name = "gboxLocation"
        Me.gboxLocation.Size = New System.Drawing.Size(480, 118)
        Me.gboxLocation.TabIndex = 80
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
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(377, 411)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 26)
        Me.btnSave.TabIndex = 81
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblAppVersion
        '
        Me.lblAppVersion.Location = New System.Drawing.Point(248, 149)
        Me.lblAppVersion.Name = "lblAppVersion"
        Me.lblAppVersion.Size = New System.Drawing.Size(164, 13)
        Me.lblAppVersion.TabIndex = 83
        Me.lblAppVersion.Text = "0.0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(162, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 16)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "App Version:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnAppSettings
        '
        Me.btnAppSettings.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAppSettings.Location = New System.Drawing.Point(46, 411)
        Me.btnAppSettings.Name = "btnAppSettings"
        Me.btnAppSettings.Size = New System.Drawing.Size(114, 26)
        Me.btnAppSettings.TabIndex = 84
        Me.btnAppSettings.Text = "App Settings..."
        Me.btnAppSettings.UseVisualStyleBackColor = True
        '
        'picStn0
        '
        Me.picStn0.Image = My.Resources.Resources.iPhone_Cloud_Icon
        Me.picStn0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn0.Location = New System.Drawing.Point(22, 13)
        Me.picStn0.Name = "picStn0"
        Me.picStn0.Size = New System.Drawing.Size(90, 111)
        Me.picStn0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn0.TabIndex = 77
        Me.picStn0.TabStop = False
        '
        'DiaPhoneSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 449)
        Me.Controls.Add(Me.btnAppSettings)
        Me.Controls.Add(Me.lblAppVersion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gboxLocation)
        Me.Controls.Add(Me.lblPhoneType)
        Me.Controls.Add(Me.lblPhoneTypeHeader)
        Me.Controls.Add(Me.picStn0)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblNoTransText)
        Me.Controls.Add(Me.lblDataLocationText)
        Me.Controls.Add(Me.lblSNText)
        Me.Controls.Add(Me.lblNameText)
        Me.Controls.Add(Me.lblNoOfTrans)
        Me.Controls.Add(Me.lblDataLocation)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaPhoneSettings"
        Me.Text = "Phone Properties"
        Me.gboxLocation.ResumeLayout(False)
        CType(Me.picStn0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblNoTransText As System.Windows.Forms.Label
    Friend WithEvents lblDataLocationText As System.Windows.Forms.Label
    Friend WithEvents lblSNText As System.Windows.Forms.Label
    Friend WithEvents lblNameText As System.Windows.Forms.Label
    Friend WithEvents lblNoOfTrans As System.Windows.Forms.Label
    Friend WithEvents lblDataLocation As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picStn0 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPhoneType As System.Windows.Forms.Label
    Friend WithEvents lblPhoneTypeHeader As System.Windows.Forms.Label
    Friend WithEvents gboxLocation As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnableLocation As System.Windows.Forms.CheckBox
    Friend WithEvents cboxLocation As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblAppVersion As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnAppSettings As System.Windows.Forms.Button
End Class
