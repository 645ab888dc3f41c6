<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaCloudCheckList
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
        Me.lblHeader = New System.Windows.Forms.Label
        Me.picCloud = New System.Windows.Forms.PictureBox
        Me.btnContinue = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.picSkyDrive = New System.Windows.Forms.PictureBox
        Me.picDropbox = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.picCloud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSkyDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDropbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHeader.Location = New System.Drawing.Point(109, 26)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(199, 24)
        Me.lblHeader.TabIndex = 44
        Me.lblHeader.Text = "ZalvaRex Cloud Setup"
        '
        'picCloud
        '
        Me.picCloud.Image = Global.ralbeRix.My.Resources.Resources.icon_Cloud_9_27_12B
        Me.picCloud.Location = New System.Drawing.Point(56, 30)
        Me.picCloud.Name = "picCloud"
        Me.picCloud.Size = New System.Drawing.Size(38, 18)
        Me.picCloud.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCloud.TabIndex = 45
        Me.picCloud.TabStop = False
        '
        'btnContinue
        '
        Me.btnContinue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnContinue.Location = New System.Drawing.Point(460, 374)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(80, 28)
        Me.btnContinue.TabIndex = 47
        Me.btnContinue.Text = "Continue >>"
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(56, 374)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 46
        Me.btnCancel.Text = "Exit"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(83, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(447, 40)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "In order to use ZalvaRex with the Cloud you need to install a Cloud service like" & _
            " Dropbox, SkyDrive, etc. at all locations and including the main location."
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(66, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(460, 26)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "3.    All locations must share the Cloud folder."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(66, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(460, 26)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "2.   Install and configure the Cloud at the main location first using ZalvaRex C" & _
            "entral."
        '
        'picSkyDrive
        '
        Me.picSkyDrive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSkyDrive.Image = Global.ralbeRix.My.Resources.Resources.Skydrive
        Me.picSkyDrive.Location = New System.Drawing.Point(229, 35)
        Me.picSkyDrive.Name = "picSkyDrive"
        Me.picSkyDrive.Size = New System.Drawing.Size(119, 32)
        Me.picSkyDrive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSkyDrive.TabIndex = 57
        Me.picSkyDrive.TabStop = False
        '
        'picDropbox
        '
        Me.picDropbox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDropbox.Image = Global.ralbeRix.My.Resources.Resources.logo1
        Me.picDropbox.Location = New System.Drawing.Point(38, 35)
        Me.picDropbox.Name = "picDropbox"
        Me.picDropbox.Size = New System.Drawing.Size(119, 32)
        Me.picDropbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDropbox.TabIndex = 56
        Me.picDropbox.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picSkyDrive)
        Me.GroupBox1.Controls.Add(Me.picDropbox)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(93, 211)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(394, 101)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Recommended Cloud Services"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(53, 334)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(473, 21)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "If you already have a ZalvaRex Cloud set up then select 'Continue'."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(66, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 17)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "1."
        '
        'DiaCloudCheckList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(569, 430)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.picCloud)
        Me.Controls.Add(Me.lblHeader)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaCloudCheckList"
        Me.Text = "Cloud Prerequisites"
        CType(Me.picCloud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSkyDrive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDropbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picCloud As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picSkyDrive As System.Windows.Forms.PictureBox
    Friend WithEvents picDropbox As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
