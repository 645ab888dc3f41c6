<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaTapProperties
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
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblMfgDate = New System.Windows.Forms.Label()
        Me.lblDataLocation = New System.Windows.Forms.Label()
        Me.lblNoOfTrans = New System.Windows.Forms.Label()
        Me.picStn1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNameText = New System.Windows.Forms.Label()
        Me.lblSNText = New System.Windows.Forms.Label()
        Me.lblCompanyText = New System.Windows.Forms.Label()
        Me.lblVersionText = New System.Windows.Forms.Label()
        Me.lblMfgText = New System.Windows.Forms.Label()
        Me.lblDataLocationText = New System.Windows.Forms.Label()
        Me.lblNoTransText = New System.Windows.Forms.Label()
        Me.lblLocationText = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        CType(Me.picStn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(170, 336)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(167, 75)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(41, 16)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSN
        '
        Me.lblSN.AutoSize = True
        Me.lblSN.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSN.Location = New System.Drawing.Point(118, 132)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(87, 16)
        Me.lblSN.TabIndex = 2
        Me.lblSN.Text = "Serial Number:"
        Me.lblSN.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.Location = New System.Drawing.Point(143, 158)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(62, 16)
        Me.lblCompany.TabIndex = 3
        Me.lblCompany.Text = "Company:"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(151, 187)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(54, 16)
        Me.lblVersion.TabIndex = 4
        Me.lblVersion.Text = "Version:"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMfgDate
        '
        Me.lblMfgDate.AutoSize = True
        Me.lblMfgDate.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMfgDate.Location = New System.Drawing.Point(98, 215)
        Me.lblMfgDate.Name = "lblMfgDate"
        Me.lblMfgDate.Size = New System.Drawing.Size(107, 16)
        Me.lblMfgDate.TabIndex = 5
        Me.lblMfgDate.Text = "Manufacture Date:"
        Me.lblMfgDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDataLocation
        '
        Me.lblDataLocation.AutoSize = True
        Me.lblDataLocation.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLocation.Location = New System.Drawing.Point(51, 281)
        Me.lblDataLocation.Name = "lblDataLocation"
        Me.lblDataLocation.Size = New System.Drawing.Size(85, 16)
        Me.lblDataLocation.TabIndex = 6
        Me.lblDataLocation.Text = "Data Location:"
        Me.lblDataLocation.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNoOfTrans
        '
        Me.lblNoOfTrans.AutoSize = True
        Me.lblNoOfTrans.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfTrans.Location = New System.Drawing.Point(17, 244)
        Me.lblNoOfTrans.Name = "lblNoOfTrans"
        Me.lblNoOfTrans.Size = New System.Drawing.Size(191, 16)
        Me.lblNoOfTrans.TabIndex = 7
        Me.lblNoOfTrans.Text = "Number of Transactions in queue:"
        Me.lblNoOfTrans.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'picStn1
        '
        Me.picStn1.Image = Global.ralbeRix.My.Resources.Resources.Tap_Icon
        Me.picStn1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn1.Location = New System.Drawing.Point(31, 16)
        Me.picStn1.Name = "picStn1"
        Me.picStn1.Size = New System.Drawing.Size(74, 59)
        Me.picStn1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn1.TabIndex = 37
        Me.picStn1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(140, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 24)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Tap Clock Properties"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNameText
        '
        Me.lblNameText.Location = New System.Drawing.Point(217, 75)
        Me.lblNameText.Name = "lblNameText"
        Me.lblNameText.Size = New System.Drawing.Size(164, 13)
        Me.lblNameText.TabIndex = 39
        Me.lblNameText.Text = "Clock Name"
        '
        'lblSNText
        '
        Me.lblSNText.Location = New System.Drawing.Point(217, 132)
        Me.lblSNText.Name = "lblSNText"
        Me.lblSNText.Size = New System.Drawing.Size(164, 13)
        Me.lblSNText.TabIndex = 40
        Me.lblSNText.Text = "2880-000000"
        '
        'lblCompanyText
        '
        Me.lblCompanyText.Location = New System.Drawing.Point(217, 161)
        Me.lblCompanyText.Name = "lblCompanyText"
        Me.lblCompanyText.Size = New System.Drawing.Size(164, 13)
        Me.lblCompanyText.TabIndex = 41
        Me.lblCompanyText.Text = "Company Name"
        '
        'lblVersionText
        '
        Me.lblVersionText.Location = New System.Drawing.Point(217, 187)
        Me.lblVersionText.Name = "lblVersionText"
        Me.lblVersionText.Size = New System.Drawing.Size(164, 13)
        Me.lblVersionText.TabIndex = 42
        Me.lblVersionText.Text = "0.00"
        '
        'lblMfgText
        '
        Me.lblMfgText.Location = New System.Drawing.Point(214, 215)
        Me.lblMfgText.Name = "lblMfgText"
        Me.lblMfgText.Size = New System.Drawing.Size(164, 13)
        Me.lblMfgText.TabIndex = 43
        Me.lblMfgText.Text = "January 1, 2000"
        '
        'lblDataLocationText
        '
        Me.lblDataLocationText.Location = New System.Drawing.Point(155, 284)
        Me.lblDataLocationText.Name = "lblDataLocationText"
        Me.lblDataLocationText.Size = New System.Drawing.Size(257, 13)
        Me.lblDataLocationText.TabIndex = 44
        Me.lblDataLocationText.Text = "---"
        '
        'lblNoTransText
        '
        Me.lblNoTransText.Location = New System.Drawing.Point(217, 244)
        Me.lblNoTransText.Name = "lblNoTransText"
        Me.lblNoTransText.Size = New System.Drawing.Size(155, 13)
        Me.lblNoTransText.TabIndex = 45
        Me.lblNoTransText.Text = "0"
        '
        'lblLocationText
        '
        Me.lblLocationText.AutoSize = True
        Me.lblLocationText.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocationText.Location = New System.Drawing.Point(217, 103)
        Me.lblLocationText.Name = "lblLocationText"
        Me.lblLocationText.Size = New System.Drawing.Size(78, 14)
        Me.lblLocationText.TabIndex = 53
        Me.lblLocationText.Text = "Location Name"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(123, 103)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(82, 14)
        Me.lblLocation.TabIndex = 52
        Me.lblLocation.Text = "Location:"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DiaTapProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 380)
        Me.Controls.Add(Me.lblLocationText)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.lblNoTransText)
        Me.Controls.Add(Me.lblDataLocationText)
        Me.Controls.Add(Me.lblMfgText)
        Me.Controls.Add(Me.lblVersionText)
        Me.Controls.Add(Me.lblCompanyText)
        Me.Controls.Add(Me.lblSNText)
        Me.Controls.Add(Me.lblNameText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picStn1)
        Me.Controls.Add(Me.lblNoOfTrans)
        Me.Controls.Add(Me.lblDataLocation)
        Me.Controls.Add(Me.lblMfgDate)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaTapProperties"
        Me.Text = "Properties"
        CType(Me.picStn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblMfgDate As System.Windows.Forms.Label
    Friend WithEvents lblDataLocation As System.Windows.Forms.Label
    Friend WithEvents lblNoOfTrans As System.Windows.Forms.Label
    Friend WithEvents picStn1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNameText As System.Windows.Forms.Label
    Friend WithEvents lblSNText As System.Windows.Forms.Label
    Friend WithEvents lblCompanyText As System.Windows.Forms.Label
    Friend WithEvents lblVersionText As System.Windows.Forms.Label
    Friend WithEvents lblMfgText As System.Windows.Forms.Label
    Friend WithEvents lblDataLocationText As System.Windows.Forms.Label
    Friend WithEvents lblNoTransText As System.Windows.Forms.Label
    Friend WithEvents lblLocationText As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
End Class
