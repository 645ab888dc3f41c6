<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiaBririniaNetSetUsers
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
        Me.fswResponse = New System.IO.FileSystemWatcher
        Me.lblSuccessMsg = New System.Windows.Forms.Label
        Me.pbarProgress = New System.Windows.Forms.ProgressBar
        Me.btnCancel = New System.Windows.Forms.Button
        Me.tmrTransfer = New System.Windows.Forms.Timer(Me.components)
        Me.picStn2 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fswResponse
        '
        Me.fswResponse.EnableRaisingEvents = True
        Me.fswResponse.SynchronizingObject = Me
        '
        'lblSuccessMsg
        '
        Me.lblSuccessMsg.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccessMsg.Location = New System.Drawing.Point(142, 76)
        Me.lblSuccessMsg.Name = "lblSuccessMsg"
        Me.lblSuccessMsg.Size = New System.Drawing.Size(321, 19)
        Me.lblSuccessMsg.TabIndex = 1
        Me.lblSuccessMsg.Text = "Transferring..."
        '
        'pbarProgress
        '
        Me.pbarProgress.Enabled = False
        Me.pbarProgress.Location = New System.Drawing.Point(145, 98)
        Me.pbarProgress.MarqueeAnimationSpeed = 40
        Me.pbarProgress.Name = "pbarProgress"
        Me.pbarProgress.Size = New System.Drawing.Size(308, 13)
        Me.pbarProgress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbarProgress.TabIndex = 3
        Me.pbarProgress.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(215, 171)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'tmrTransfer
        '
        Me.tmrTransfer.Interval = 500
        '
        'picStn2
        '
        Me.picStn2.Image = My.Resources.Resources.Bririnia_Icon
        Me.picStn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picStn2.Location = New System.Drawing.Point(25, 12)
        Me.picStn2.Name = "picStn2"
        Me.picStn2.Size = New System.Drawing.Size(90, 111)
        Me.picStn2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStn2.TabIndex = 141
        Me.picStn2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(170, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 24)
        Me.Label1.TabIndex = 142
        Me.Label1.Text = "Transfer User Setup"
        '
        'DiaBririniaNetSetUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(493, 234)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picStn2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pbarProgress)
        Me.Controls.Add(Me.lblSuccessMsg)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "DiaBririniaNetSetUsers"
        Me.Text = "Transfer User Setup"
        CType(Me.fswResponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fswResponse As System.IO.FileSystemWatcher
    Friend WithEvents lblSuccessMsg As System.Windows.Forms.Label
    Friend WithEvents pbarProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tmrTransfer As System.Windows.Forms.Timer
    Friend WithEvents picStn2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
