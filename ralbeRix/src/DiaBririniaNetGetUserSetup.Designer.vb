<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBririniaNetGetUserSetup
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
        Me.components = New System.ComponentModel.Container()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.fswResponse = New System.IO.FileSystemWatcher()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.picStn2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProgress
        '
        Me.lblProgress.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(133, 72)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(292, 21)
        Me.lblProgress.TabIndex = 18
        Me.lblProgress.Text = "Updating iButton info in database..."
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(136, 96)
        Me.pBar.MarqueeAnimationSpeed = 20
        Me.pBar.Maximum = 501
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(289, 12)
        Me.pBar.Step = 20
        Me.pBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pBar.TabIndex = 17
        Me.pBar.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(210, 147)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 28)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Cancel"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'fswResponse
        '
        Me.fswResponse.EnableRaisingEvents = True
        Me.fswResponse.SynchronizingObject = Me
        '
        'tmrStartup
        '
        Me.tmrStartup.Enabled = True
        Me.tmrStartup.Interval = 500
        '
        'picStn2
        '
        Me.picStn2.Image = My.Resources.Resources.Bririnia_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(21, 12)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 142
        Me.picStn2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(161, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 24)
        Me.Label1.TabIndex = 143
        Me.Label1.Text = "Update Users' iButtons"
        '
        'DiaBririniaNetGetUserSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(460, 211)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.pBar)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaBririniaNetGetUserSetup"
        Me.Text = "Update User iButtons From Clock"
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents fswResponse As System.IO.FileSystemWatcher
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
