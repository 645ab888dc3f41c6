<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DiaSettings))
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ChkDayLightManualSet = New System.Windows.Forms.CheckBox
        Me.DTPDayLightEnds = New System.Windows.Forms.DateTimePicker
        Me.DTPDayLightStart = New System.Windows.Forms.DateTimePicker
        Me.LblDaylightSavingEnd = New System.Windows.Forms.Label
        Me.LblDaylightSavingStart = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ChkAdjustforDayLightSavingTime = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ChkDiscardInvalidiButtons = New System.Windows.Forms.CheckBox
        Me.btnSwitchModes = New System.Windows.Forms.Button
        Me.tcSystemSettings = New System.Windows.Forms.TabControl
        Me.TabCloud = New System.Windows.Forms.TabPage
        Me.gboxRemoteLocation = New System.Windows.Forms.GroupBox
        Me.lblRemoteLocation = New System.Windows.Forms.Label
        Me.btnChangeLocation = New System.Windows.Forms.Button
        Me.chkCollectDataFromCloud = New System.Windows.Forms.CheckBox
        Me.gboxCloudLocation = New System.Windows.Forms.GroupBox
        Me.lblCloudLocationPath = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.picCloud = New System.Windows.Forms.PictureBox
        Me.lblHeader = New System.Windows.Forms.Label
        Me.TabImportSettings = New System.Windows.Forms.TabPage
        Me.TabDayLightSaving = New System.Windows.Forms.TabPage
        Me.GroupBox8.SuspendLayout()
        Me.tcSystemSettings.SuspendLayout()
        Me.TabCloud.SuspendLayout()
        Me.gboxRemoteLocation.SuspendLayout()
        Me.gboxCloudLocation.SuspendLayout()
        CType(Me.picCloud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabImportSettings.SuspendLayout()
        Me.TabDayLightSaving.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(430, 405)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(342, 405)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ChkDayLightManualSet)
        Me.GroupBox8.Controls.Add(Me.DTPDayLightEnds)
        Me.GroupBox8.Controls.Add(Me.DTPDayLightStart)
        Me.GroupBox8.Controls.Add(Me.LblDaylightSavingEnd)
        Me.GroupBox8.Controls.Add(Me.LblDaylightSavingStart)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.ChkAdjustforDayLightSavingTime)
        Me.GroupBox8.Location = New System.Drawing.Point(13, 17)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(477, 204)
        Me.GroupBox8.TabIndex = 33
        Me.GroupBox8.TabStop = False
        '
        'ChkDayLightManualSet
        '
        Me.ChkDayLightManualSet.AutoSize = True
        Me.ChkDayLightManualSet.Location = New System.Drawing.Point(18, 55)
        Me.ChkDayLightManualSet.Name = "ChkDayLightManualSet"
        Me.ChkDayLightManualSet.Size = New System.Drawing.Size(266, 20)
        Me.ChkDayLightManualSet.TabIndex = 36
        Me.ChkDayLightManualSet.Text = "Manually set the dates for Daylight Saving Time."
        Me.ChkDayLightManualSet.UseVisualStyleBackColor = True
        '
        'DTPDayLightEnds
        '
        Me.DTPDayLightEnds.CustomFormat = "MMMM d, yyyy"
        Me.DTPDayLightEnds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPDayLightEnds.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPDayLightEnds.Location = New System.Drawing.Point(124, 131)
        Me.DTPDayLightEnds.Name = "DTPDayLightEnds"
        Me.DTPDayLightEnds.Size = New System.Drawing.Size(150, 20)
        Me.DTPDayLightEnds.TabIndex = 35
        '
        'DTPDayLightStart
        '
        Me.DTPDayLightStart.CustomFormat = "MMMM d, yyyy"
        Me.DTPDayLightStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPDayLightStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPDayLightStart.Location = New System.Drawing.Point(124, 92)
        Me.DTPDayLightStart.Name = "DTPDayLightStart"
        Me.DTPDayLightStart.Size = New System.Drawing.Size(150, 20)
        Me.DTPDayLightStart.TabIndex = 34
        '
        'LblDaylightSavingEnd
        '
        Me.LblDaylightSavingEnd.AutoSize = True
        Me.LblDaylightSavingEnd.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDaylightSavingEnd.Location = New System.Drawing.Point(81, 135)
        Me.LblDaylightSavingEnd.Name = "LblDaylightSavingEnd"
        Me.LblDaylightSavingEnd.Size = New System.Drawing.Size(37, 16)
        Me.LblDaylightSavingEnd.TabIndex = 33
        Me.LblDaylightSavingEnd.Text = "Ends:"
        '
        'LblDaylightSavingStart
        '
        Me.LblDaylightSavingStart.AutoSize = True
        Me.LblDaylightSavingStart.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDaylightSavingStart.Location = New System.Drawing.Point(76, 97)
        Me.LblDaylightSavingStart.Name = "LblDaylightSavingStart"
        Me.LblDaylightSavingStart.Size = New System.Drawing.Size(42, 16)
        Me.LblDaylightSavingStart.TabIndex = 32
        Me.LblDaylightSavingStart.Text = "Starts:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(134, -99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Ends:   October"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(131, -121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 16)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Starts:   August"
        '
        'ChkAdjustforDayLightSavingTime
        '
        Me.ChkAdjustforDayLightSavingTime.AutoSize = True
        Me.ChkAdjustforDayLightSavingTime.Location = New System.Drawing.Point(18, 17)
        Me.ChkAdjustforDayLightSavingTime.Name = "ChkAdjustforDayLightSavingTime"
        Me.ChkAdjustforDayLightSavingTime.Size = New System.Drawing.Size(340, 20)
        Me.ChkAdjustforDayLightSavingTime.TabIndex = 31
        Me.ChkAdjustforDayLightSavingTime.Text = "Automatically adjust for Daylight Saving Time.  (Recommended)"
        Me.ChkAdjustforDayLightSavingTime.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(47, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 16)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Note:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(55, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(433, 72)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'ChkDiscardInvalidiButtons
        '
        Me.ChkDiscardInvalidiButtons.AutoSize = True
        Me.ChkDiscardInvalidiButtons.Checked = True
        Me.ChkDiscardInvalidiButtons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDiscardInvalidiButtons.Location = New System.Drawing.Point(18, 21)
        Me.ChkDiscardInvalidiButtons.Name = "ChkDiscardInvalidiButtons"
        Me.ChkDiscardInvalidiButtons.Size = New System.Drawing.Size(251, 20)
        Me.ChkDiscardInvalidiButtons.TabIndex = 29
        Me.ChkDiscardInvalidiButtons.Text = "Automatically discard unregistered iButtons."
        Me.ChkDiscardInvalidiButtons.UseVisualStyleBackColor = True
        '
        'btnSwitchModes
        '
        Me.btnSwitchModes.Location = New System.Drawing.Point(34, 328)
        Me.btnSwitchModes.Name = "btnSwitchModes"
        Me.btnSwitchModes.Size = New System.Drawing.Size(151, 23)
        Me.btnSwitchModes.TabIndex = 35
        Me.btnSwitchModes.Text = "Switch to Remote Mode..."
        Me.btnSwitchModes.UseVisualStyleBackColor = True
        '
        'tcSystemSettings
        '
        Me.tcSystemSettings.Controls.Add(Me.TabCloud)
        Me.tcSystemSettings.Controls.Add(Me.TabImportSettings)
        Me.tcSystemSettings.Controls.Add(Me.TabDayLightSaving)
        Me.tcSystemSettings.Location = New System.Drawing.Point(0, 1)
        Me.tcSystemSettings.Name = "tcSystemSettings"
        Me.tcSystemSettings.SelectedIndex = 0
        Me.tcSystemSettings.Size = New System.Drawing.Size(513, 398)
        Me.tcSystemSettings.TabIndex = 37
        '
        'TabCloud
        '
        Me.TabCloud.Controls.Add(Me.gboxRemoteLocation)
        Me.TabCloud.Controls.Add(Me.chkCollectDataFromCloud)
        Me.TabCloud.Controls.Add(Me.gboxCloudLocation)
        Me.TabCloud.Controls.Add(Me.picCloud)
        Me.TabCloud.Controls.Add(Me.lblHeader)
        Me.TabCloud.Controls.Add(Me.btnSwitchModes)
        Me.TabCloud.Location = New System.Drawing.Point(4, 25)
        Me.TabCloud.Name = "TabCloud"
        Me.TabCloud.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCloud.Size = New System.Drawing.Size(505, 369)
        Me.TabCloud.TabIndex = 1
        Me.TabCloud.Text = "Cloud Settings"
        Me.TabCloud.UseVisualStyleBackColor = True
        '
        'gboxRemoteLocation
        '
        Me.gboxRemoteLocation.Controls.Add(Me.lblRemoteLocation)
        Me.gboxRemoteLocation.Controls.Add(Me.btnChangeLocation)
        Me.gboxRemoteLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRemoteLocation.Location = New System.Drawing.Point(22, 82)
        Me.gboxRemoteLocation.Name = "gboxRemoteLocation"
        Me.gboxRemoteLocation.Size = New System.Drawing.Size(474, 69)
        Me.gboxRemoteLocation.TabIndex = 48
        Me.gboxRemoteLocation.TabStop = False
        Me.gboxRemoteLocation.Text = "Remote Location:"
        '
        'lblRemoteLocation
        '
        Me.lblRemoteLocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRemoteLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemoteLocation.Location = New System.Drawing.Point(24, 23)
        Me.lblRemoteLocation.Name = "lblRemoteLocation"
        Me.lblRemoteLocation.Size = New System.Drawing.Size(160, 22)
        Me.lblRemoteLocation.TabIndex = 46
        Me.lblRemoteLocation.Text = "Main Office"
        '
        'btnChangeLocation
        '
        Me.btnChangeLocation.Location = New System.Drawing.Point(316, 23)
        Me.btnChangeLocation.Name = "btnChangeLocation"
        Me.btnChangeLocation.Size = New System.Drawing.Size(145, 24)
        Me.btnChangeLocation.TabIndex = 47
        Me.btnChangeLocation.Text = "Change Location..."
        Me.btnChangeLocation.UseVisualStyleBackColor = True
        '
        'chkCollectDataFromCloud
        '
        Me.chkCollectDataFromCloud.AutoSize = True
        Me.chkCollectDataFromCloud.Location = New System.Drawing.Point(95, 67)
        Me.chkCollectDataFromCloud.Name = "chkCollectDataFromCloud"
        Me.chkCollectDataFromCloud.Size = New System.Drawing.Size(281, 20)
        Me.chkCollectDataFromCloud.TabIndex = 37
        Me.chkCollectDataFromCloud.Text = "Allow LanriLin to Collect Data from the Cloud"
        Me.chkCollectDataFromCloud.UseVisualStyleBackColor = True
        '
        'gboxCloudLocation
        '
        Me.gboxCloudLocation.Controls.Add(Me.lblCloudLocationPath)
        Me.gboxCloudLocation.Controls.Add(Me.btnBrowse)
        Me.gboxCloudLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxCloudLocation.Location = New System.Drawing.Point(22, 170)
        Me.gboxCloudLocation.Name = "gboxCloudLocation"
        Me.gboxCloudLocation.Size = New System.Drawing.Size(474, 105)
        Me.gboxCloudLocation.TabIndex = 44
        Me.gboxCloudLocation.TabStop = False
        Me.gboxCloudLocation.Text = "ZalvaRex Cloud Folder:"
        '
        'lblCloudLocationPath
        '
        Me.lblCloudLocationPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCloudLocationPath.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudLocationPath.Location = New System.Drawing.Point(23, 24)
        Me.lblCloudLocationPath.Name = "lblCloudLocationPath"
        Me.lblCloudLocationPath.Size = New System.Drawing.Size(438, 22)
        Me.lblCloudLocationPath.TabIndex = 43
        Me.lblCloudLocationPath.Text = "Cloud Location Path"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(316, 60)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(145, 24)
        Me.btnBrowse.TabIndex = 38
        Me.btnBrowse.Text = "Change Cloud Folder..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'picCloud
        '
        Me.picCloud.Image = Global.ralbeRix.My.Resources.Resources.icon_Cloud_9_27_12B
        Me.picCloud.Location = New System.Drawing.Point(27, 22)
        Me.picCloud.Name = "picCloud"
        Me.picCloud.Size = New System.Drawing.Size(38, 18)
        Me.picCloud.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCloud.TabIndex = 42
        Me.picCloud.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeader.Location = New System.Drawing.Point(78, 20)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(221, 24)
        Me.lblHeader.TabIndex = 41
        Me.lblHeader.Text = "ZalvaRex Cloud Settings"
        '
        'TabImportSettings
        '
        Me.TabImportSettings.Controls.Add(Me.Label6)
        Me.TabImportSettings.Controls.Add(Me.ChkDiscardInvalidiButtons)
        Me.TabImportSettings.Controls.Add(Me.Label7)
        Me.TabImportSettings.Location = New System.Drawing.Point(4, 25)
        Me.TabImportSettings.Name = "TabImportSettings"
        Me.TabImportSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImportSettings.Size = New System.Drawing.Size(505, 369)
        Me.TabImportSettings.TabIndex = 0
        Me.TabImportSettings.Text = "Data Import"
        Me.TabImportSettings.UseVisualStyleBackColor = True
        '
        'TabDayLightSaving
        '
        Me.TabDayLightSaving.Controls.Add(Me.GroupBox8)
        Me.TabDayLightSaving.Location = New System.Drawing.Point(4, 25)
        Me.TabDayLightSaving.Name = "TabDayLightSaving"
        Me.TabDayLightSaving.Size = New System.Drawing.Size(505, 369)
        Me.TabDayLightSaving.TabIndex = 2
        Me.TabDayLightSaving.Text = "Daylight Saving"
        Me.TabDayLightSaving.UseVisualStyleBackColor = True
        '
        'DiaSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 436)
        Me.Controls.Add(Me.tcSystemSettings)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaSettings"
        Me.Text = "System Settings"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.tcSystemSettings.ResumeLayout(False)
        Me.TabCloud.ResumeLayout(False)
        Me.TabCloud.PerformLayout()
        Me.gboxRemoteLocation.ResumeLayout(False)
        Me.gboxCloudLocation.ResumeLayout(False)
        CType(Me.picCloud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabImportSettings.ResumeLayout(False)
        Me.TabImportSettings.PerformLayout()
        Me.TabDayLightSaving.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkDayLightManualSet As System.Windows.Forms.CheckBox
    Friend WithEvents DTPDayLightEnds As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPDayLightStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDaylightSavingEnd As System.Windows.Forms.Label
    Friend WithEvents LblDaylightSavingStart As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ChkAdjustforDayLightSavingTime As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ChkDiscardInvalidiButtons As System.Windows.Forms.CheckBox
    Friend WithEvents btnSwitchModes As System.Windows.Forms.Button
    Friend WithEvents tcSystemSettings As System.Windows.Forms.TabControl
    Friend WithEvents TabImportSettings As System.Windows.Forms.TabPage
    Friend WithEvents TabCloud As System.Windows.Forms.TabPage
    Friend WithEvents TabDayLightSaving As System.Windows.Forms.TabPage
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblCloudLocationPath As System.Windows.Forms.Label
    Friend WithEvents picCloud As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents gboxCloudLocation As System.Windows.Forms.GroupBox
    Friend WithEvents btnChangeLocation As System.Windows.Forms.Button
    Friend WithEvents chkCollectDataFromCloud As System.Windows.Forms.CheckBox
    Friend WithEvents lblRemoteLocation As System.Windows.Forms.Label
    Friend WithEvents gboxRemoteLocation As System.Windows.Forms.GroupBox
End Class
