<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WizSmartPhoneInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizSmartPhoneInfo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lliPhoneLearnMore = New System.Windows.Forms.LinkLabel()
        Me.lliPhonePurchase = New System.Windows.Forms.LinkLabel()
        Me.gbiPhone = New System.Windows.Forms.GroupBox()
        Me.gbAndroid = New System.Windows.Forms.GroupBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.btnCloudConnection = New System.Windows.Forms.Button()
        Me.picPC = New System.Windows.Forms.PictureBox()
        Me.gbiPhone.SuspendLayout()
        Me.gbAndroid.SuspendLayout()
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(182, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 24)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "ZalvaRex Smartphone Apps"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnExit.Location = New System.Drawing.Point(55, 365)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 28)
        Me.btnExit.TabIndex = 175
        Me.btnExit.Text = "<< Prev"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNext.Location = New System.Drawing.Point(474, 365)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(80, 28)
        Me.BtnNext.TabIndex = 174
        Me.BtnNext.Text = "Close"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(151, 69)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(374, 92)
        Me.lblNote.TabIndex = 176
        Me.lblNote.Text = resources.GetString("lblNote.Text")
        '
        'lliPhoneLearnMore
        '
        Me.lliPhoneLearnMore.AutoSize = True
        Me.lliPhoneLearnMore.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lliPhoneLearnMore.Location = New System.Drawing.Point(17, 41)
        Me.lliPhoneLearnMore.Name = "lliPhoneLearnMore"
        Me.lliPhoneLearnMore.Size = New System.Drawing.Size(149, 18)
        Me.lliPhoneLearnMore.TabIndex = 179
        Me.lliPhoneLearnMore.TabStop = True
        Me.lliPhoneLearnMore.Text = "Click here to learn more"
        '
        'lliPhonePurchase
        '
        Me.lliPhonePurchase.AutoSize = True
        Me.lliPhonePurchase.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lliPhonePurchase.Location = New System.Drawing.Point(17, 85)
        Me.lliPhonePurchase.Name = "lliPhonePurchase"
        Me.lliPhonePurchase.Size = New System.Drawing.Size(229, 18)
        Me.lliPhonePurchase.TabIndex = 180
        Me.lliPhonePurchase.TabStop = True
        Me.lliPhonePurchase.Text = "Click here to purchase the iPhone app"
        '
        'gbiPhone
        '
        Me.gbiPhone.Controls.Add(Me.lliPhoneLearnMore)
        Me.gbiPhone.Controls.Add(Me.lliPhonePurchase)
        Me.gbiPhone.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbiPhone.Location = New System.Drawing.Point(27, 186)
        Me.gbiPhone.Name = "gbiPhone"
        Me.gbiPhone.Size = New System.Drawing.Size(268, 144)
        Me.gbiPhone.TabIndex = 181
        Me.gbiPhone.TabStop = False
        Me.gbiPhone.Text = "iPhone"
        '
        'gbAndroid
        '
        Me.gbAndroid.Controls.Add(Me.LinkLabel3)
        Me.gbAndroid.Controls.Add(Me.LinkLabel2)
        Me.gbAndroid.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAndroid.Location = New System.Drawing.Point(312, 186)
        Me.gbAndroid.Name = "gbAndroid"
        Me.gbAndroid.Size = New System.Drawing.Size(273, 144)
        Me.gbAndroid.TabIndex = 181
        Me.gbAndroid.TabStop = False
        Me.gbAndroid.Text = "Android"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(22, 85)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(235, 18)
        Me.LinkLabel3.TabIndex = 181
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Click here to purchase the Android app"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(22, 41)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(149, 18)
        Me.LinkLabel2.TabIndex = 180
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Click here to learn more"
        '
        'btnCloudConnection
        '
        Me.btnCloudConnection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloudConnection.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCloudConnection.Location = New System.Drawing.Point(175, 365)
        Me.btnCloudConnection.Name = "btnCloudConnection"
        Me.btnCloudConnection.Size = New System.Drawing.Size(270, 28)
        Me.btnCloudConnection.TabIndex = 182
        Me.btnCloudConnection.Text = "I already have the app on my phone..."
        Me.btnCloudConnection.UseVisualStyleBackColor = True
        '
        'picPC
        '
        Me.picPC.Image = My.Resources.Resources.iPhone_Icon
        Me.picPC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picPC.Location = New System.Drawing.Point(27, 23)
        Me.picPC.Name = "picPC"
        Me.picPC.Size = New System.Drawing.Size(90, 111)
        Me.picPC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPC.TabIndex = 172
        Me.picPC.TabStop = False
        '
        'WizSmartPhoneInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(597, 418)
        Me.Controls.Add(Me.btnCloudConnection)
        Me.Controls.Add(Me.gbAndroid)
        Me.Controls.Add(Me.gbiPhone)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picPC)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "WizSmartPhoneInfo"
        Me.Text = "Smartphone Apps"
        Me.gbiPhone.ResumeLayout(False)
        Me.gbiPhone.PerformLayout()
        Me.gbAndroid.ResumeLayout(False)
        Me.gbAndroid.PerformLayout()
        CType(Me.picPC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picPC As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lliPhoneLearnMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lliPhonePurchase As System.Windows.Forms.LinkLabel
    Friend WithEvents gbiPhone As System.Windows.Forms.GroupBox
    Friend WithEvents gbAndroid As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCloudConnection As System.Windows.Forms.Button
End Class
