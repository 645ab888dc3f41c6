<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProfile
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
        Dim lblDateBirth As System.Windows.Forms.Label
        Dim lblPhone As System.Windows.Forms.Label
        Dim lblGovID As System.Windows.Forms.Label
        Dim lblAddress As System.Windows.Forms.Label
        Me.tabctrlAddOrEditPayrollProfile = New System.Windows.Forms.TabControl
        Me.tabProfile = New System.Windows.Forms.TabPage
        Me.cbOnTimeEnable = New System.Windows.Forms.CheckBox
        Me.cbSnapToEnable = New System.Windows.Forms.CheckBox
        Me.gboxIdentification = New System.Windows.Forms.GroupBox
        Me.lblUserID = New System.Windows.Forms.Label
        Me.txtUserId = New System.Windows.Forms.TextBox
        Me.cbUserIDEnable = New System.Windows.Forms.CheckBox
        Me.gbAutoLunch = New System.Windows.Forms.GroupBox
        Me.lblMinutes = New System.Windows.Forms.Label
        Me.numUDAutoLunchTime = New System.Windows.Forms.NumericUpDown
        Me.lblPtrLocation = New System.Windows.Forms.Label
        Me.cboxPtrLocation = New System.Windows.Forms.ComboBox
        Me.bsLocation = New System.Windows.Forms.BindingSource(Me.components)
        Me.AlvovexData = New ralbeRix.alvovexData
        Me.lblPtrHoliday = New System.Windows.Forms.Label
        Me.cboxPtrHoliday = New System.Windows.Forms.ComboBox
        Me.bsHolidays = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblPtrPayType = New System.Windows.Forms.Label
        Me.cboxPtrPayType = New System.Windows.Forms.ComboBox
        Me.bsPayType = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblPtrDepartment = New System.Windows.Forms.Label
        Me.cboxPtrDepartment = New System.Windows.Forms.ComboBox
        Me.bsDepartment = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblPtrShift = New System.Windows.Forms.Label
        Me.cboxPtrShift = New System.Windows.Forms.ComboBox
        Me.bsShift = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblPtrCompany = New System.Windows.Forms.Label
        Me.cboxPtrCompany = New System.Windows.Forms.ComboBox
        Me.bsCompany = New System.Windows.Forms.BindingSource(Me.components)
        Me.cbAutoLunchEnable = New System.Windows.Forms.CheckBox
        Me.lblNameLong = New System.Windows.Forms.Label
        Me.txtNameLong = New System.Windows.Forms.TextBox
        Me.lblNameDisplay = New System.Windows.Forms.Label
        Me.txtNameDisplay = New System.Windows.Forms.TextBox
        Me.tabOptional = New System.Windows.Forms.TabPage
        Me.lblNameMiddle = New System.Windows.Forms.Label
        Me.txtMiddleName = New System.Windows.Forms.TextBox
        Me.txtDateEndValue = New System.Windows.Forms.TextBox
        Me.txtDateStartValue = New System.Windows.Forms.TextBox
        Me.txtDateBirthValue = New System.Windows.Forms.TextBox
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.lblDateBirthCal = New System.Windows.Forms.Label
        Me.btnDeleteDateBirth = New System.Windows.Forms.Button
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblLastName = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.btnDeleteDateEnd = New System.Windows.Forms.Button
        Me.btnDeleteDateStart = New System.Windows.Forms.Button
        Me.lblAltID = New System.Windows.Forms.Label
        Me.txtAltID = New System.Windows.Forms.TextBox
        Me.lblQuickbooksID = New System.Windows.Forms.Label
        Me.txtQuickbooksID = New System.Windows.Forms.TextBox
        Me.lblPayRate = New System.Windows.Forms.Label
        Me.txtPayRate = New System.Windows.Forms.TextBox
        Me.lblDateEnd = New System.Windows.Forms.Label
        Me.lblDateStart = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.taLocation = New ralbeRix.alvovexDataTableAdapters.tblLocationTableAdapter
        Me.taCompany = New ralbeRix.alvovexDataTableAdapters.tblCompanyTableAdapter
        Me.taShift = New ralbeRix.alvovexDataTableAdapters.tblShiftTableAdapter
        Me.taDepartment = New ralbeRix.alvovexDataTableAdapters.tblDepartmentTableAdapter
        Me.taPayType = New ralbeRix.alvovexDataTableAdapters.tblPayTypeTableAdapter
        Me.taHolidays = New ralbeRix.alvovexDataTableAdapters.tblHolidaysTableAdapter
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtiButton = New System.Windows.Forms.TextBox
        lblDateBirth = New System.Windows.Forms.Label
        lblPhone = New System.Windows.Forms.Label
        lblGovID = New System.Windows.Forms.Label
        lblAddress = New System.Windows.Forms.Label
        Me.tabctrlAddOrEditPayrollProfile.SuspendLayout()
        Me.tabProfile.SuspendLayout()
        Me.gboxIdentification.SuspendLayout()
        Me.gbAutoLunch.SuspendLayout()
        CType(Me.numUDAutoLunchTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlvovexData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsPayType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsShift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOptional.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDateBirth
        '
        lblDateBirth.AutoSize = True
        lblDateBirth.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        lblDateBirth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblDateBirth.Location = New System.Drawing.Point(332, 189)
        lblDateBirth.Name = "lblDateBirth"
        lblDateBirth.Size = New System.Drawing.Size(77, 16)
        lblDateBirth.TabIndex = 145
        lblDateBirth.Text = "Date of Birth:"
        '
        'lblPhone
        '
        lblPhone.AutoSize = True
        lblPhone.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        lblPhone.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblPhone.Location = New System.Drawing.Point(58, 281)
        lblPhone.Name = "lblPhone"
        lblPhone.Size = New System.Drawing.Size(41, 16)
        lblPhone.TabIndex = 143
        lblPhone.Text = "Phone:"
        '
        'lblGovID
        '
        lblGovID.AutoSize = True
        lblGovID.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        lblGovID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblGovID.Location = New System.Drawing.Point(322, 64)
        lblGovID.Name = "lblGovID"
        lblGovID.Size = New System.Drawing.Size(87, 16)
        lblGovID.TabIndex = 141
        lblGovID.Text = "Government ID:"
        '
        'lblAddress
        '
        lblAddress.AutoSize = True
        lblAddress.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        lblAddress.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblAddress.Location = New System.Drawing.Point(49, 172)
        lblAddress.Name = "lblAddress"
        lblAddress.Size = New System.Drawing.Size(51, 16)
        lblAddress.TabIndex = 139
        lblAddress.Text = "Address:"
        '
        'tabctrlAddOrEditPayrollProfile
        '
        Me.tabctrlAddOrEditPayrollProfile.Controls.Add(Me.tabProfile)
        Me.tabctrlAddOrEditPayrollProfile.Controls.Add(Me.tabOptional)
        Me.tabctrlAddOrEditPayrollProfile.Location = New System.Drawing.Point(12, 13)
        Me.tabctrlAddOrEditPayrollProfile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabctrlAddOrEditPayrollProfile.Name = "tabctrlAddOrEditPayrollProfile"
        Me.tabctrlAddOrEditPayrollProfile.SelectedIndex = 0
        Me.tabctrlAddOrEditPayrollProfile.Size = New System.Drawing.Size(615, 500)
        Me.tabctrlAddOrEditPayrollProfile.TabIndex = 2
        '
        'tabProfile
        '
        Me.tabProfile.AutoScroll = True
        Me.tabProfile.BackColor = System.Drawing.Color.White
        Me.tabProfile.Controls.Add(Me.cbOnTimeEnable)
        Me.tabProfile.Controls.Add(Me.cbSnapToEnable)
        Me.tabProfile.Controls.Add(Me.gboxIdentification)
        Me.tabProfile.Controls.Add(Me.gbAutoLunch)
        Me.tabProfile.Controls.Add(Me.lblPtrLocation)
        Me.tabProfile.Controls.Add(Me.cboxPtrLocation)
        Me.tabProfile.Controls.Add(Me.lblPtrHoliday)
        Me.tabProfile.Controls.Add(Me.cboxPtrHoliday)
        Me.tabProfile.Controls.Add(Me.lblPtrPayType)
        Me.tabProfile.Controls.Add(Me.cboxPtrPayType)
        Me.tabProfile.Controls.Add(Me.lblPtrDepartment)
        Me.tabProfile.Controls.Add(Me.cboxPtrDepartment)
        Me.tabProfile.Controls.Add(Me.lblPtrShift)
        Me.tabProfile.Controls.Add(Me.cboxPtrShift)
        Me.tabProfile.Controls.Add(Me.lblPtrCompany)
        Me.tabProfile.Controls.Add(Me.cboxPtrCompany)
        Me.tabProfile.Controls.Add(Me.cbAutoLunchEnable)
        Me.tabProfile.Controls.Add(Me.lblNameLong)
        Me.tabProfile.Controls.Add(Me.txtNameLong)
        Me.tabProfile.Controls.Add(Me.lblNameDisplay)
        Me.tabProfile.Controls.Add(Me.txtNameDisplay)
        Me.tabProfile.Location = New System.Drawing.Point(4, 25)
        Me.tabProfile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabProfile.Name = "tabProfile"
        Me.tabProfile.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabProfile.Size = New System.Drawing.Size(607, 471)
        Me.tabProfile.TabIndex = 0
        Me.tabProfile.Text = "    Profile    "
        '
        'cbOnTimeEnable
        '
        Me.cbOnTimeEnable.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cbOnTimeEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbOnTimeEnable.Location = New System.Drawing.Point(312, 285)
        Me.cbOnTimeEnable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbOnTimeEnable.Name = "cbOnTimeEnable"
        Me.cbOnTimeEnable.Size = New System.Drawing.Size(177, 31)
        Me.cbOnTimeEnable.TabIndex = 50
        Me.cbOnTimeEnable.TabStop = False
        Me.cbOnTimeEnable.Text = "Enable Late/Early Tracking"
        Me.cbOnTimeEnable.UseVisualStyleBackColor = True
        '
        'cbSnapToEnable
        '
        Me.cbSnapToEnable.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cbSnapToEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbSnapToEnable.Location = New System.Drawing.Point(313, 250)
        Me.cbSnapToEnable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSnapToEnable.Name = "cbSnapToEnable"
        Me.cbSnapToEnable.Size = New System.Drawing.Size(104, 31)
        Me.cbSnapToEnable.TabIndex = 48
        Me.cbSnapToEnable.TabStop = False
        Me.cbSnapToEnable.Text = "Enable Snap-To"
        Me.cbSnapToEnable.UseVisualStyleBackColor = True
        '
        'gboxIdentification
        '
        Me.gboxIdentification.Controls.Add(Me.txtiButton)
        Me.gboxIdentification.Controls.Add(Me.Label1)
        Me.gboxIdentification.Controls.Add(Me.lblUserID)
        Me.gboxIdentification.Controls.Add(Me.txtUserId)
        Me.gboxIdentification.Controls.Add(Me.cbUserIDEnable)
        Me.gboxIdentification.Location = New System.Drawing.Point(312, 90)
        Me.gboxIdentification.Name = "gboxIdentification"
        Me.gboxIdentification.Size = New System.Drawing.Size(275, 145)
        Me.gboxIdentification.TabIndex = 44
        Me.gboxIdentification.TabStop = False
        Me.gboxIdentification.Text = "Identification"
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblUserID.ForeColor = System.Drawing.Color.Black
        Me.lblUserID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUserID.Location = New System.Drawing.Point(24, 28)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(56, 16)
        Me.lblUserID.TabIndex = 51
        Me.lblUserID.Text = "User ID: *"
        '
        'txtUserId
        '
        Me.txtUserId.Location = New System.Drawing.Point(39, 50)
        Me.txtUserId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUserId.MaxLength = 4
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.Size = New System.Drawing.Size(61, 20)
        Me.txtUserId.TabIndex = 6
        Me.txtUserId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbUserIDEnable
        '
        Me.cbUserIDEnable.Checked = True
        Me.cbUserIDEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUserIDEnable.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cbUserIDEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbUserIDEnable.Location = New System.Drawing.Point(113, 50)
        Me.cbUserIDEnable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbUserIDEnable.Name = "cbUserIDEnable"
        Me.cbUserIDEnable.Size = New System.Drawing.Size(142, 25)
        Me.cbUserIDEnable.TabIndex = 4
        Me.cbUserIDEnable.TabStop = False
        Me.cbUserIDEnable.Text = "Enable User ID Entry"
        Me.cbUserIDEnable.UseVisualStyleBackColor = True
        '
        'gbAutoLunch
        '
        Me.gbAutoLunch.Controls.Add(Me.lblMinutes)
        Me.gbAutoLunch.Controls.Add(Me.numUDAutoLunchTime)
        Me.gbAutoLunch.Location = New System.Drawing.Point(334, 348)
        Me.gbAutoLunch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAutoLunch.Name = "gbAutoLunch"
        Me.gbAutoLunch.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAutoLunch.Size = New System.Drawing.Size(157, 63)
        Me.gbAutoLunch.TabIndex = 8
        Me.gbAutoLunch.TabStop = False
        Me.gbAutoLunch.Text = "Auto Lunch Time"
        '
        'lblMinutes
        '
        Me.lblMinutes.AutoSize = True
        Me.lblMinutes.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblMinutes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMinutes.Location = New System.Drawing.Point(81, 27)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(47, 16)
        Me.lblMinutes.TabIndex = 10
        Me.lblMinutes.Text = "minutes"
        '
        'numUDAutoLunchTime
        '
        Me.numUDAutoLunchTime.Enabled = False
        Me.numUDAutoLunchTime.Location = New System.Drawing.Point(26, 24)
        Me.numUDAutoLunchTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.numUDAutoLunchTime.Name = "numUDAutoLunchTime"
        Me.numUDAutoLunchTime.Size = New System.Drawing.Size(49, 20)
        Me.numUDAutoLunchTime.TabIndex = 9
        '
        'lblPtrLocation
        '
        Me.lblPtrLocation.AutoSize = True
        Me.lblPtrLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblPtrLocation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPtrLocation.Location = New System.Drawing.Point(49, 160)
        Me.lblPtrLocation.Name = "lblPtrLocation"
        Me.lblPtrLocation.Size = New System.Drawing.Size(56, 16)
        Me.lblPtrLocation.TabIndex = 29
        Me.lblPtrLocation.Text = "Location:"
        Me.lblPtrLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxPtrLocation
        '
        Me.cboxPtrLocation.DataSource = Me.bsLocation
        Me.cboxPtrLocation.DisplayMember = "NameLocation"
        Me.cboxPtrLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxPtrLocation.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboxPtrLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cboxPtrLocation.FormattingEnabled = True
        Me.cboxPtrLocation.Location = New System.Drawing.Point(113, 157)
        Me.cboxPtrLocation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboxPtrLocation.Name = "cboxPtrLocation"
        Me.cboxPtrLocation.Size = New System.Drawing.Size(142, 24)
        Me.cboxPtrLocation.TabIndex = 15
        '
        'bsLocation
        '
        Me.bsLocation.DataMember = "tblLocation"
        Me.bsLocation.DataSource = Me.AlvovexData
        '
        'AlvovexData
        '
        Me.AlvovexData.DataSetName = "alvovexData"
        Me.AlvovexData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblPtrHoliday
        '
        Me.lblPtrHoliday.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblPtrHoliday.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPtrHoliday.Location = New System.Drawing.Point(6, 369)
        Me.lblPtrHoliday.Name = "lblPtrHoliday"
        Me.lblPtrHoliday.Size = New System.Drawing.Size(100, 17)
        Me.lblPtrHoliday.TabIndex = 27
        Me.lblPtrHoliday.Text = "Holiday:"
        Me.lblPtrHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxPtrHoliday
        '
        Me.cboxPtrHoliday.DataSource = Me.bsHolidays
        Me.cboxPtrHoliday.DisplayMember = "NameHoliday"
        Me.cboxPtrHoliday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxPtrHoliday.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboxPtrHoliday.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cboxPtrHoliday.FormattingEnabled = True
        Me.cboxPtrHoliday.Location = New System.Drawing.Point(113, 367)
        Me.cboxPtrHoliday.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboxPtrHoliday.Name = "cboxPtrHoliday"
        Me.cboxPtrHoliday.Size = New System.Drawing.Size(142, 24)
        Me.cboxPtrHoliday.TabIndex = 14
        '
        'bsHolidays
        '
        Me.bsHolidays.DataMember = "tblHolidays"
        Me.bsHolidays.DataSource = Me.AlvovexData
        '
        'lblPtrPayType
        '
        Me.lblPtrPayType.AutoSize = True
        Me.lblPtrPayType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblPtrPayType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPtrPayType.Location = New System.Drawing.Point(49, 324)
        Me.lblPtrPayType.Name = "lblPtrPayType"
        Me.lblPtrPayType.Size = New System.Drawing.Size(55, 16)
        Me.lblPtrPayType.TabIndex = 25
        Me.lblPtrPayType.Text = "Pay Type:"
        Me.lblPtrPayType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxPtrPayType
        '
        Me.cboxPtrPayType.DataSource = Me.bsPayType
        Me.cboxPtrPayType.DisplayMember = "NamePayType"
        Me.cboxPtrPayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxPtrPayType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboxPtrPayType.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cboxPtrPayType.FormattingEnabled = True
        Me.cboxPtrPayType.Location = New System.Drawing.Point(113, 324)
        Me.cboxPtrPayType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboxPtrPayType.Name = "cboxPtrPayType"
        Me.cboxPtrPayType.Size = New System.Drawing.Size(142, 24)
        Me.cboxPtrPayType.TabIndex = 13
        '
        'bsPayType
        '
        Me.bsPayType.DataMember = "tblPayType"
        Me.bsPayType.DataSource = Me.AlvovexData
        '
        'lblPtrDepartment
        '
        Me.lblPtrDepartment.AutoSize = True
        Me.lblPtrDepartment.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblPtrDepartment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPtrDepartment.Location = New System.Drawing.Point(34, 285)
        Me.lblPtrDepartment.Name = "lblPtrDepartment"
        Me.lblPtrDepartment.Size = New System.Drawing.Size(72, 16)
        Me.lblPtrDepartment.TabIndex = 23
        Me.lblPtrDepartment.Text = "Department:"
        Me.lblPtrDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxPtrDepartment
        '
        Me.cboxPtrDepartment.DataSource = Me.bsDepartment
        Me.cboxPtrDepartment.DisplayMember = "NameDepartment"
        Me.cboxPtrDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxPtrDepartment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboxPtrDepartment.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cboxPtrDepartment.FormattingEnabled = True
        Me.cboxPtrDepartment.Location = New System.Drawing.Point(113, 282)
        Me.cboxPtrDepartment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboxPtrDepartment.Name = "cboxPtrDepartment"
        Me.cboxPtrDepartment.Size = New System.Drawing.Size(142, 24)
        Me.cboxPtrDepartment.TabIndex = 12
        '
        'bsDepartment
        '
        Me.bsDepartment.DataMember = "tblDepartment"
        Me.bsDepartment.DataSource = Me.AlvovexData
        '
        'lblPtrShift
        '
        Me.lblPtrShift.AutoSize = True
        Me.lblPtrShift.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblPtrShift.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPtrShift.Location = New System.Drawing.Point(71, 242)
        Me.lblPtrShift.Name = "lblPtrShift"
        Me.lblPtrShift.Size = New System.Drawing.Size(35, 16)
        Me.lblPtrShift.TabIndex = 21
        Me.lblPtrShift.Text = "Shift:"
        Me.lblPtrShift.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxPtrShift
        '
        Me.cboxPtrShift.DataSource = Me.bsShift
        Me.cboxPtrShift.DisplayMember = "NameShift"
        Me.cboxPtrShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxPtrShift.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboxPtrShift.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cboxPtrShift.FormattingEnabled = True
        Me.cboxPtrShift.Location = New System.Drawing.Point(113, 239)
        Me.cboxPtrShift.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboxPtrShift.Name = "cboxPtrShift"
        Me.cboxPtrShift.Size = New System.Drawing.Size(142, 24)
        Me.cboxPtrShift.TabIndex = 11
        '
        'bsShift
        '
        Me.bsShift.DataMember = "tblShift"
        Me.bsShift.DataSource = Me.AlvovexData
        '
        'lblPtrCompany
        '
        Me.lblPtrCompany.AutoSize = True
        Me.lblPtrCompany.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblPtrCompany.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPtrCompany.Location = New System.Drawing.Point(49, 201)
        Me.lblPtrCompany.Name = "lblPtrCompany"
        Me.lblPtrCompany.Size = New System.Drawing.Size(57, 16)
        Me.lblPtrCompany.TabIndex = 19
        Me.lblPtrCompany.Text = "Company:"
        Me.lblPtrCompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboxPtrCompany
        '
        Me.cboxPtrCompany.DataSource = Me.bsCompany
        Me.cboxPtrCompany.DisplayMember = "NameCompany"
        Me.cboxPtrCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxPtrCompany.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboxPtrCompany.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cboxPtrCompany.FormattingEnabled = True
        Me.cboxPtrCompany.Location = New System.Drawing.Point(113, 198)
        Me.cboxPtrCompany.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboxPtrCompany.Name = "cboxPtrCompany"
        Me.cboxPtrCompany.Size = New System.Drawing.Size(142, 24)
        Me.cboxPtrCompany.TabIndex = 10
        '
        'bsCompany
        '
        Me.bsCompany.DataMember = "tblCompany"
        Me.bsCompany.DataSource = Me.AlvovexData
        '
        'cbAutoLunchEnable
        '
        Me.cbAutoLunchEnable.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.cbAutoLunchEnable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbAutoLunchEnable.Location = New System.Drawing.Point(312, 324)
        Me.cbAutoLunchEnable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbAutoLunchEnable.Name = "cbAutoLunchEnable"
        Me.cbAutoLunchEnable.Size = New System.Drawing.Size(125, 17)
        Me.cbAutoLunchEnable.TabIndex = 7
        Me.cbAutoLunchEnable.TabStop = False
        Me.cbAutoLunchEnable.Text = "Enable Auto Lunch"
        Me.cbAutoLunchEnable.UseVisualStyleBackColor = True
        '
        'lblNameLong
        '
        Me.lblNameLong.AutoSize = True
        Me.lblNameLong.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameLong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameLong.Location = New System.Drawing.Point(96, 33)
        Me.lblNameLong.Name = "lblNameLong"
        Me.lblNameLong.Size = New System.Drawing.Size(79, 16)
        Me.lblNameLong.TabIndex = 4
        Me.lblNameLong.Text = "Profile Name:"
        Me.lblNameLong.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameLong
        '
        Me.txtNameLong.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.txtNameLong.Location = New System.Drawing.Point(113, 53)
        Me.txtNameLong.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNameLong.MaxLength = 75
        Me.txtNameLong.Name = "txtNameLong"
        Me.txtNameLong.Size = New System.Drawing.Size(182, 20)
        Me.txtNameLong.TabIndex = 0
        '
        'lblNameDisplay
        '
        Me.lblNameDisplay.AutoSize = True
        Me.lblNameDisplay.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.lblNameDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameDisplay.Location = New System.Drawing.Point(100, 90)
        Me.lblNameDisplay.Name = "lblNameDisplay"
        Me.lblNameDisplay.Size = New System.Drawing.Size(191, 16)
        Me.lblNameDisplay.TabIndex = 3
        Me.lblNameDisplay.Text = "Display name as (max 15 characters)"
        Me.lblNameDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameDisplay
        '
        Me.txtNameDisplay.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.txtNameDisplay.Location = New System.Drawing.Point(113, 110)
        Me.txtNameDisplay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNameDisplay.MaxLength = 15
        Me.txtNameDisplay.Name = "txtNameDisplay"
        Me.txtNameDisplay.Size = New System.Drawing.Size(108, 20)
        Me.txtNameDisplay.TabIndex = 2
        '
        'tabOptional
        '
        Me.tabOptional.AutoScroll = True
        Me.tabOptional.BackColor = System.Drawing.Color.White
        Me.tabOptional.Controls.Add(Me.lblNameMiddle)
        Me.tabOptional.Controls.Add(Me.txtMiddleName)
        Me.tabOptional.Controls.Add(Me.txtDateEndValue)
        Me.tabOptional.Controls.Add(Me.txtDateStartValue)
        Me.tabOptional.Controls.Add(Me.txtDateBirthValue)
        Me.tabOptional.Controls.Add(Me.lblEndDate)
        Me.tabOptional.Controls.Add(Me.lblStartDate)
        Me.tabOptional.Controls.Add(Me.lblDateBirthCal)
        Me.tabOptional.Controls.Add(Me.btnDeleteDateBirth)
        Me.tabOptional.Controls.Add(lblDateBirth)
        Me.tabOptional.Controls.Add(lblPhone)
        Me.tabOptional.Controls.Add(Me.txtPhone)
        Me.tabOptional.Controls.Add(lblGovID)
        Me.tabOptional.Controls.Add(Me.txtSSN)
        Me.tabOptional.Controls.Add(lblAddress)
        Me.tabOptional.Controls.Add(Me.txtAddress)
        Me.tabOptional.Controls.Add(Me.lblLastName)
        Me.tabOptional.Controls.Add(Me.lblFirstName)
        Me.tabOptional.Controls.Add(Me.txtLastName)
        Me.tabOptional.Controls.Add(Me.txtFirstName)
        Me.tabOptional.Controls.Add(Me.btnDeleteDateEnd)
        Me.tabOptional.Controls.Add(Me.btnDeleteDateStart)
        Me.tabOptional.Controls.Add(Me.lblAltID)
        Me.tabOptional.Controls.Add(Me.txtAltID)
        Me.tabOptional.Controls.Add(Me.lblQuickbooksID)
        Me.tabOptional.Controls.Add(Me.txtQuickbooksID)
        Me.tabOptional.Controls.Add(Me.lblPayRate)
        Me.tabOptional.Controls.Add(Me.txtPayRate)
        Me.tabOptional.Controls.Add(Me.lblDateEnd)
        Me.tabOptional.Controls.Add(Me.lblDateStart)
        Me.tabOptional.Controls.Add(Me.lblTitle)
        Me.tabOptional.Controls.Add(Me.txtTitle)
        Me.tabOptional.Location = New System.Drawing.Point(4, 25)
        Me.tabOptional.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabOptional.Name = "tabOptional"
        Me.tabOptional.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabOptional.Size = New System.Drawing.Size(607, 471)
        Me.tabOptional.TabIndex = 2
        Me.tabOptional.Text = "   Optional   "
        '
        'lblNameMiddle
        '
        Me.lblNameMiddle.AutoSize = True
        Me.lblNameMiddle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameMiddle.Location = New System.Drawing.Point(25, 64)
        Me.lblNameMiddle.Name = "lblNameMiddle"
        Me.lblNameMiddle.Size = New System.Drawing.Size(73, 16)
        Me.lblNameMiddle.TabIndex = 1012
        Me.lblNameMiddle.Text = "Middle Name:"
        '
        'txtMiddleName
        '
        Me.txtMiddleName.Location = New System.Drawing.Point(101, 64)
        Me.txtMiddleName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMiddleName.MaxLength = 255
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(171, 20)
        Me.txtMiddleName.TabIndex = 22
        '
        'txtDateEndValue
        '
        Me.txtDateEndValue.Location = New System.Drawing.Point(410, 286)
        Me.txtDateEndValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDateEndValue.MaxLength = 255
        Me.txtDateEndValue.Name = "txtDateEndValue"
        Me.txtDateEndValue.Size = New System.Drawing.Size(76, 20)
        Me.txtDateEndValue.TabIndex = 29
        Me.txtDateEndValue.Tag = "1"
        Me.txtDateEndValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDateStartValue
        '
        Me.txtDateStartValue.Location = New System.Drawing.Point(410, 238)
        Me.txtDateStartValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDateStartValue.MaxLength = 255
        Me.txtDateStartValue.Name = "txtDateStartValue"
        Me.txtDateStartValue.Size = New System.Drawing.Size(76, 20)
        Me.txtDateStartValue.TabIndex = 28
        Me.txtDateStartValue.Tag = "0"
        Me.txtDateStartValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDateBirthValue
        '
        Me.txtDateBirthValue.Location = New System.Drawing.Point(411, 186)
        Me.txtDateBirthValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDateBirthValue.MaxLength = 255
        Me.txtDateBirthValue.Name = "txtDateBirthValue"
        Me.txtDateBirthValue.Size = New System.Drawing.Size(75, 20)
        Me.txtDateBirthValue.TabIndex = 27
        Me.txtDateBirthValue.Tag = "2"
        Me.txtDateBirthValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndDate
        '
        Me.lblEndDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEndDate.Location = New System.Drawing.Point(492, 285)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(19, 21)
        Me.lblEndDate.TabIndex = 1007
        Me.lblEndDate.Tag = "1"
        '
        'lblStartDate
        '
        Me.lblStartDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStartDate.Location = New System.Drawing.Point(492, 239)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(19, 21)
        Me.lblStartDate.TabIndex = 1006
        Me.lblStartDate.Tag = "0"
        '
        'lblDateBirthCal
        '
        Me.lblDateBirthCal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDateBirthCal.Location = New System.Drawing.Point(492, 189)
        Me.lblDateBirthCal.Name = "lblDateBirthCal"
        Me.lblDateBirthCal.Size = New System.Drawing.Size(19, 21)
        Me.lblDateBirthCal.TabIndex = 1005
        Me.lblDateBirthCal.Tag = "2"
        '
        'btnDeleteDateBirth
        '
        Me.btnDeleteDateBirth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteDateBirth.Font = New System.Drawing.Font("Trebuchet MS", 6.75!)
        Me.btnDeleteDateBirth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeleteDateBirth.Location = New System.Drawing.Point(510, 189)
        Me.btnDeleteDateBirth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDeleteDateBirth.Name = "btnDeleteDateBirth"
        Me.btnDeleteDateBirth.Size = New System.Drawing.Size(48, 21)
        Me.btnDeleteDateBirth.TabIndex = 34
        Me.btnDeleteDateBirth.Tag = "2"
        Me.btnDeleteDateBirth.Text = "Clear"
        Me.btnDeleteDateBirth.UseVisualStyleBackColor = True
        Me.btnDeleteDateBirth.Visible = False
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(102, 282)
        Me.txtPhone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPhone.MaxLength = 255
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(100, 20)
        Me.txtPhone.TabIndex = 26
        '
        'txtSSN
        '
        Me.txtSSN.Location = New System.Drawing.Point(415, 61)
        Me.txtSSN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSSN.MaxLength = 255
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(153, 20)
        Me.txtSSN.TabIndex = 31
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(102, 172)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(214, 98)
        Me.txtAddress.TabIndex = 25
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLastName.Location = New System.Drawing.Point(35, 99)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(64, 16)
        Me.lblLastName.TabIndex = 138
        Me.lblLastName.Text = "Last Name:"
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFirstName.Location = New System.Drawing.Point(33, 31)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(66, 16)
        Me.lblFirstName.TabIndex = 137
        Me.lblFirstName.Text = "First Name:"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(101, 98)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLastName.MaxLength = 255
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(171, 20)
        Me.txtLastName.TabIndex = 23
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(101, 28)
        Me.txtFirstName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFirstName.MaxLength = 255
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(171, 20)
        Me.txtFirstName.TabIndex = 21
        '
        'btnDeleteDateEnd
        '
        Me.btnDeleteDateEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteDateEnd.Font = New System.Drawing.Font("Trebuchet MS", 6.75!)
        Me.btnDeleteDateEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeleteDateEnd.Location = New System.Drawing.Point(510, 285)
        Me.btnDeleteDateEnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDeleteDateEnd.Name = "btnDeleteDateEnd"
        Me.btnDeleteDateEnd.Size = New System.Drawing.Size(48, 21)
        Me.btnDeleteDateEnd.TabIndex = 30
        Me.btnDeleteDateEnd.Tag = "1"
        Me.btnDeleteDateEnd.Text = "Clear"
        Me.btnDeleteDateEnd.UseVisualStyleBackColor = True
        Me.btnDeleteDateEnd.Visible = False
        '
        'btnDeleteDateStart
        '
        Me.btnDeleteDateStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteDateStart.Font = New System.Drawing.Font("Trebuchet MS", 6.75!)
        Me.btnDeleteDateStart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeleteDateStart.Location = New System.Drawing.Point(510, 239)
        Me.btnDeleteDateStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDeleteDateStart.Name = "btnDeleteDateStart"
        Me.btnDeleteDateStart.Size = New System.Drawing.Size(48, 21)
        Me.btnDeleteDateStart.TabIndex = 28
        Me.btnDeleteDateStart.Tag = "0"
        Me.btnDeleteDateStart.Text = "Clear"
        Me.btnDeleteDateStart.UseVisualStyleBackColor = True
        Me.btnDeleteDateStart.Visible = False
        '
        'lblAltID
        '
        Me.lblAltID.AutoSize = True
        Me.lblAltID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAltID.Location = New System.Drawing.Point(327, 30)
        Me.lblAltID.Name = "lblAltID"
        Me.lblAltID.Size = New System.Drawing.Size(73, 16)
        Me.lblAltID.TabIndex = 10
        Me.lblAltID.Text = "Alternate ID:"
        '
        'txtAltID
        '
        Me.txtAltID.Location = New System.Drawing.Point(415, 27)
        Me.txtAltID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAltID.MaxLength = 255
        Me.txtAltID.Name = "txtAltID"
        Me.txtAltID.Size = New System.Drawing.Size(153, 20)
        Me.txtAltID.TabIndex = 30
        '
        'lblQuickbooksID
        '
        Me.lblQuickbooksID.AutoSize = True
        Me.lblQuickbooksID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblQuickbooksID.Location = New System.Drawing.Point(328, 98)
        Me.lblQuickbooksID.Name = "lblQuickbooksID"
        Me.lblQuickbooksID.Size = New System.Drawing.Size(84, 16)
        Me.lblQuickbooksID.TabIndex = 8
        Me.lblQuickbooksID.Text = "QuickBooks ID:"
        Me.lblQuickbooksID.Visible = False
        '
        'txtQuickbooksID
        '
        Me.txtQuickbooksID.Location = New System.Drawing.Point(415, 94)
        Me.txtQuickbooksID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtQuickbooksID.MaxLength = 255
        Me.txtQuickbooksID.Name = "txtQuickbooksID"
        Me.txtQuickbooksID.Size = New System.Drawing.Size(100, 20)
        Me.txtQuickbooksID.TabIndex = 26
        Me.txtQuickbooksID.Visible = False
        '
        'lblPayRate
        '
        Me.lblPayRate.AutoSize = True
        Me.lblPayRate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPayRate.Location = New System.Drawing.Point(357, 136)
        Me.lblPayRate.Name = "lblPayRate"
        Me.lblPayRate.Size = New System.Drawing.Size(55, 16)
        Me.lblPayRate.TabIndex = 6
        Me.lblPayRate.Text = "Pay Rate:"
        '
        'txtPayRate
        '
        Me.txtPayRate.Location = New System.Drawing.Point(415, 132)
        Me.txtPayRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPayRate.MaxLength = 255
        Me.txtPayRate.Name = "txtPayRate"
        Me.txtPayRate.Size = New System.Drawing.Size(52, 20)
        Me.txtPayRate.TabIndex = 32
        Me.txtPayRate.Text = "0"
        '
        'lblDateEnd
        '
        Me.lblDateEnd.AutoSize = True
        Me.lblDateEnd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDateEnd.Location = New System.Drawing.Point(352, 287)
        Me.lblDateEnd.Name = "lblDateEnd"
        Me.lblDateEnd.Size = New System.Drawing.Size(57, 16)
        Me.lblDateEnd.TabIndex = 4
        Me.lblDateEnd.Text = "End Date:"
        '
        'lblDateStart
        '
        Me.lblDateStart.AutoSize = True
        Me.lblDateStart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDateStart.Location = New System.Drawing.Point(336, 239)
        Me.lblDateStart.Name = "lblDateStart"
        Me.lblDateStart.Size = New System.Drawing.Size(73, 16)
        Me.lblDateStart.TabIndex = 2
        Me.lblDateStart.Text = "Date of Hire:"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle.Location = New System.Drawing.Point(64, 136)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(34, 16)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title:"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(101, 134)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTitle.MaxLength = 255
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(100, 20)
        Me.txtTitle.TabIndex = 24
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.CausesValidation = False
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(552, 521)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(71, 28)
        Me.btnCancel.TabIndex = 1001
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(441, 521)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(72, 28)
        Me.btnSave.TabIndex = 1002
        Me.btnSave.Text = "Save"
        '
        'taLocation
        '
        Me.taLocation.ClearBeforeFill = True
        '
        'taCompany
        '
        Me.taCompany.ClearBeforeFill = True
        '
        'taShift
        '
        Me.taShift.ClearBeforeFill = True
        '
        'taDepartment
        '
        Me.taDepartment.ClearBeforeFill = True
        '
        'taPayType
        '
        Me.taPayType.ClearBeforeFill = True
        '
        'taHolidays
        '
        Me.taHolidays.ClearBeforeFill = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(24, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "iButton:"
        '
        'txtiButton
        '
        Me.txtiButton.Location = New System.Drawing.Point(39, 108)
        Me.txtiButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtiButton.MaxLength = 4
        Me.txtiButton.Name = "txtiButton"
        Me.txtiButton.ReadOnly = True
        Me.txtiButton.Size = New System.Drawing.Size(110, 20)
        Me.txtiButton.TabIndex = 53
        Me.txtiButton.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(644, 569)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tabctrlAddOrEditPayrollProfile)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmProfile"
        Me.Text = "New Profile"
        Me.tabctrlAddOrEditPayrollProfile.ResumeLayout(False)
        Me.tabProfile.ResumeLayout(False)
        Me.tabProfile.PerformLayout()
        Me.gboxIdentification.ResumeLayout(False)
        Me.gboxIdentification.PerformLayout()
        Me.gbAutoLunch.ResumeLayout(False)
        Me.gbAutoLunch.PerformLayout()
        CType(Me.numUDAutoLunchTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlvovexData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPayType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsShift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOptional.ResumeLayout(False)
        Me.tabOptional.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabctrlAddOrEditPayrollProfile As System.Windows.Forms.TabControl
    Friend WithEvents tabProfile As System.Windows.Forms.TabPage
    Friend WithEvents cbOnTimeEnable As System.Windows.Forms.CheckBox
    Friend WithEvents cbSnapToEnable As System.Windows.Forms.CheckBox
    Friend WithEvents gboxIdentification As System.Windows.Forms.GroupBox
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents txtUserId As System.Windows.Forms.TextBox
    Friend WithEvents cbUserIDEnable As System.Windows.Forms.CheckBox
    Friend WithEvents gbAutoLunch As System.Windows.Forms.GroupBox
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents numUDAutoLunchTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPtrLocation As System.Windows.Forms.Label
    Friend WithEvents cboxPtrLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblPtrHoliday As System.Windows.Forms.Label
    Friend WithEvents cboxPtrHoliday As System.Windows.Forms.ComboBox
    Friend WithEvents lblPtrPayType As System.Windows.Forms.Label
    Friend WithEvents cboxPtrPayType As System.Windows.Forms.ComboBox
    Friend WithEvents lblPtrDepartment As System.Windows.Forms.Label
    Friend WithEvents cboxPtrDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents lblPtrShift As System.Windows.Forms.Label
    Friend WithEvents cboxPtrShift As System.Windows.Forms.ComboBox
    Friend WithEvents lblPtrCompany As System.Windows.Forms.Label
    Friend WithEvents cboxPtrCompany As System.Windows.Forms.ComboBox
    Friend WithEvents cbAutoLunchEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lblNameLong As System.Windows.Forms.Label
    Friend WithEvents txtNameLong As System.Windows.Forms.TextBox
    Friend WithEvents lblNameDisplay As System.Windows.Forms.Label
    Friend WithEvents txtNameDisplay As System.Windows.Forms.TextBox
    Friend WithEvents tabOptional As System.Windows.Forms.TabPage
    Friend WithEvents lblNameMiddle As System.Windows.Forms.Label
    Friend WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents txtDateEndValue As System.Windows.Forms.TextBox
    Friend WithEvents txtDateStartValue As System.Windows.Forms.TextBox
    Friend WithEvents txtDateBirthValue As System.Windows.Forms.TextBox
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblDateBirthCal As System.Windows.Forms.Label
    Friend WithEvents btnDeleteDateBirth As System.Windows.Forms.Button
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents btnDeleteDateEnd As System.Windows.Forms.Button
    Friend WithEvents btnDeleteDateStart As System.Windows.Forms.Button
    Friend WithEvents lblAltID As System.Windows.Forms.Label
    Friend WithEvents txtAltID As System.Windows.Forms.TextBox
    Friend WithEvents lblQuickbooksID As System.Windows.Forms.Label
    Friend WithEvents txtQuickbooksID As System.Windows.Forms.TextBox
    Friend WithEvents lblPayRate As System.Windows.Forms.Label
    Friend WithEvents txtPayRate As System.Windows.Forms.TextBox
    Friend WithEvents lblDateEnd As System.Windows.Forms.Label
    Friend WithEvents lblDateStart As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents AlvovexData As ralbeRix.alvovexData
    Friend WithEvents bsLocation As System.Windows.Forms.BindingSource
    Friend WithEvents taLocation As ralbeRix.alvovexDataTableAdapters.tblLocationTableAdapter
    Friend WithEvents bsCompany As System.Windows.Forms.BindingSource
    Friend WithEvents taCompany As ralbeRix.alvovexDataTableAdapters.tblCompanyTableAdapter
    Friend WithEvents bsShift As System.Windows.Forms.BindingSource
    Friend WithEvents taShift As ralbeRix.alvovexDataTableAdapters.tblShiftTableAdapter
    Friend WithEvents bsDepartment As System.Windows.Forms.BindingSource
    Friend WithEvents taDepartment As ralbeRix.alvovexDataTableAdapters.tblDepartmentTableAdapter
    Friend WithEvents bsPayType As System.Windows.Forms.BindingSource
    Friend WithEvents taPayType As ralbeRix.alvovexDataTableAdapters.tblPayTypeTableAdapter
    Friend WithEvents bsHolidays As System.Windows.Forms.BindingSource
    Friend WithEvents taHolidays As ralbeRix.alvovexDataTableAdapters.tblHolidaysTableAdapter
    Friend WithEvents txtiButton As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
