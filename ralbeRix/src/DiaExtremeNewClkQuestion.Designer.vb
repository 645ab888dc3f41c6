<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaExtremeNewClkQuestion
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboxLocation = New System.Windows.Forms.ComboBox
        Me.lblRemoteLocation = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.LblDateTime = New System.Windows.Forms.Label
        Me.LblTitleDateTime = New System.Windows.Forms.Label
        Me.LblStnName = New System.Windows.Forms.Label
        Me.LblCompanyName = New System.Windows.Forms.Label
        Me.LblStnID = New System.Windows.Forms.Label
        Me.LblStationName = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnNo = New System.Windows.Forms.Button
        Me.btnYes = New System.Windows.Forms.Button
        Me.picStn2 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cboxLocation)
        Me.GroupBox1.Controls.Add(Me.lblRemoteLocation)
        Me.GroupBox1.Controls.Add(Me.lblLocation)
        Me.GroupBox1.Controls.Add(Me.LblDateTime)
        Me.GroupBox1.Controls.Add(Me.LblTitleDateTime)
        Me.GroupBox1.Controls.Add(Me.LblStnName)
        Me.GroupBox1.Controls.Add(Me.LblCompanyName)
        Me.GroupBox1.Controls.Add(Me.LblStnID)
        Me.GroupBox1.Controls.Add(Me.LblStationName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(389, 165)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        '
        'cboxLocation
        '
        Me.cboxLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxLocation.FormattingEnabled = True
        Me.cboxLocation.Location = New System.Drawing.Point(223, 71)
        Me.cboxLocation.Name = "cboxLocation"
        Me.cboxLocation.Size = New System.Drawing.Size(151, 24)
        Me.cboxLocation.TabIndex = 44
        Me.cboxLocation.Visible = False
        '
        'lblRemoteLocation
        '
        Me.lblRemoteLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblRemoteLocation.Location = New System.Drawing.Point(220, 74)
        Me.lblRemoteLocation.Name = "lblRemoteLocation"
        Me.lblRemoteLocation.Size = New System.Drawing.Size(136, 13)
        Me.lblRemoteLocation.TabIndex = 39
        Me.lblRemoteLocation.Text = "---"
        Me.lblRemoteLocation.Visible = False
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(16, 73)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(57, 14)
        Me.lblLocation.TabIndex = 38
        Me.lblLocation.Text = "Location:"
        '
        'LblDateTime
        '
        Me.LblDateTime.BackColor = System.Drawing.Color.Transparent
        Me.LblDateTime.Location = New System.Drawing.Point(220, 130)
        Me.LblDateTime.Name = "LblDateTime"
        Me.LblDateTime.Size = New System.Drawing.Size(163, 13)
        Me.LblDateTime.TabIndex = 37
        Me.LblDateTime.Text = "Sep 1, 2007  8:00am"
        Me.LblDateTime.Visible = False
        '
        'LblTitleDateTime
        '
        Me.LblTitleDateTime.AutoSize = True
        Me.LblTitleDateTime.BackColor = System.Drawing.Color.Transparent
        Me.LblTitleDateTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitleDateTime.Location = New System.Drawing.Point(16, 129)
        Me.LblTitleDateTime.Name = "LblTitleDateTime"
        Me.LblTitleDateTime.Size = New System.Drawing.Size(193, 14)
        Me.LblTitleDateTime.TabIndex = 36
        Me.LblTitleDateTime.Text = "Date and Time Data was collected:"
        Me.LblTitleDateTime.Visible = False
        '
        'LblStnName
        '
        Me.LblStnName.BackColor = System.Drawing.Color.Transparent
        Me.LblStnName.Location = New System.Drawing.Point(220, 105)
        Me.LblStnName.Name = "LblStnName"
        Me.LblStnName.Size = New System.Drawing.Size(136, 13)
        Me.LblStnName.TabIndex = 35
        Me.LblStnName.Text = "Job Site #1"
        '
        'LblCompanyName
        '
        Me.LblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LblCompanyName.Location = New System.Drawing.Point(220, 43)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(136, 13)
        Me.LblCompanyName.TabIndex = 34
        Me.LblCompanyName.Text = "Northwind Builders"
        '
        'LblStnID
        '
        Me.LblStnID.AutoSize = True
        Me.LblStnID.BackColor = System.Drawing.Color.Transparent
        Me.LblStnID.Location = New System.Drawing.Point(221, 16)
        Me.LblStnID.Name = "LblStnID"
        Me.LblStnID.Size = New System.Drawing.Size(66, 16)
        Me.LblStnID.TabIndex = 33
        Me.LblStnID.Text = "2830-00123"
        '
        'LblStationName
        '
        Me.LblStationName.AutoSize = True
        Me.LblStationName.BackColor = System.Drawing.Color.Transparent
        Me.LblStationName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStationName.Location = New System.Drawing.Point(16, 104)
        Me.LblStationName.Name = "LblStationName"
        Me.LblStationName.Size = New System.Drawing.Size(82, 14)
        Me.LblStationName.TabIndex = 32
        Me.LblStationName.Text = "Station Name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 14)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Company Name:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 14)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Station ID:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(126, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 32)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Would you like to register this Extreme clock with your system?"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(126, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 47)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "There are data files on the inserted USB drive from an Extreme clock that is curr" & _
            "ently not registered in your system." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnNo
        '
        Me.btnNo.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnNo.Location = New System.Drawing.Point(341, 340)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 23)
        Me.btnNo.TabIndex = 41
        Me.btnNo.Text = "No"
        Me.btnNo.UseVisualStyleBackColor = True
        '
        'btnYes
        '
        Me.btnYes.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnYes.Location = New System.Drawing.Point(250, 340)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 23)
        Me.btnYes.TabIndex = 42
        Me.btnYes.Text = "Yes"
        Me.btnYes.UseVisualStyleBackColor = True
        '
        'picStn2
        '
        Me.picStn2.Image = Global.ralbeRix.My.Resources.Resources.Extreme_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(27, 23)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 43
        Me.picStn2.TabStop = False
        '
        'DiaExtremeNewClkQuestion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(454, 390)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaExtremeNewClkQuestion"
        Me.Text = "Add New Extreme Clock?"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblDateTime As System.Windows.Forms.Label
    Friend WithEvents LblTitleDateTime As System.Windows.Forms.Label
    Friend WithEvents LblStnName As System.Windows.Forms.Label
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents LblStnID As System.Windows.Forms.Label
    Friend WithEvents LblStationName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblRemoteLocation As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cboxLocation As System.Windows.Forms.ComboBox
End Class
