<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBririniaNetSetDateTime
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.rbCustom = New System.Windows.Forms.RadioButton()
        Me.rbNow = New System.Windows.Forms.RadioButton()
        Me.dtpTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDateTime = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.tmrTime = New System.Windows.Forms.Timer(Me.components)
        Me.fswResponse = New System.IO.FileSystemWatcher()
        Me.llDateTime = New System.Windows.Forms.LinkLabel()
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(49, 159)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 28)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "Cancel"
        '
        'rbCustom
        '
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Location = New System.Drawing.Point(49, 109)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(152, 20)
        Me.rbCustom.TabIndex = 19
        Me.rbCustom.Text = "Select the date and time:"
        Me.rbCustom.UseVisualStyleBackColor = True
        Me.rbCustom.Visible = False
        '
        'rbNow
        '
        Me.rbNow.AutoSize = True
        Me.rbNow.Checked = True
        Me.rbNow.Location = New System.Drawing.Point(49, 63)
        Me.rbNow.Name = "rbNow"
        Me.rbNow.Size = New System.Drawing.Size(185, 20)
        Me.rbNow.TabIndex = 18
        Me.rbNow.TabStop = True
        Me.rbNow.Text = "This PCs current date and time:"
        Me.rbNow.UseVisualStyleBackColor = True
        Me.rbNow.Visible = False
        '
        'dtpTime
        '
        Me.dtpTime.CustomFormat = "h:mm tt"
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTime.Location = New System.Drawing.Point(420, 109)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.Size = New System.Drawing.Size(91, 20)
        Me.dtpTime.TabIndex = 17
        Me.dtpTime.Visible = False
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "MMMM d, yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(264, 109)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpDate.TabIndex = 16
        Me.dtpDate.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Set the Bririnia clock to the following date and time:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblDateTime
        '
        Me.lblDateTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDateTime.ForeColor = System.Drawing.Color.Maroon
        Me.lblDateTime.Location = New System.Drawing.Point(49, 64)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Size = New System.Drawing.Size(462, 22)
        Me.lblDateTime.TabIndex = 14
        Me.lblDateTime.Text = "November 1, 2010  8:16pm"
        Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK_Button.Location = New System.Drawing.Point(384, 159)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(127, 28)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "Set Date and Time"
        '
        'tmrTime
        '
        Me.tmrTime.Interval = 500
        '
        'fswResponse
        '
        Me.fswResponse.EnableRaisingEvents = True
        Me.fswResponse.SynchronizingObject = Me
        '
        'llDateTime
        '
        Me.llDateTime.AutoSize = True
        Me.llDateTime.Location = New System.Drawing.Point(183, 109)
        Me.llDateTime.Name = "llDateTime"
        Me.llDateTime.Size = New System.Drawing.Size(161, 16)
        Me.llDateTime.TabIndex = 21
        Me.llDateTime.TabStop = True
        Me.llDateTime.Text = "Select a specific date and time"
        '
        'DiaBririniaNetSetDateTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(555, 210)
        Me.Controls.Add(Me.llDateTime)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.rbCustom)
        Me.Controls.Add(Me.rbNow)
        Me.Controls.Add(Me.dtpTime)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDateTime)
        Me.Controls.Add(Me.OK_Button)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaBririniaNetSetDateTime"
        Me.Text = "Set Date and Time"
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbNow As System.Windows.Forms.RadioButton
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDateTime As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents tmrTime As System.Windows.Forms.Timer
    Friend WithEvents fswResponse As System.IO.FileSystemWatcher
    Friend WithEvents llDateTime As System.Windows.Forms.LinkLabel
End Class
