Public Class FrmUSBDrive
    Private g_QueryCanceLAutoPlay As UInt32 = 0
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="RegisterWindowMessage", CharSet:= _
System.Runtime.InteropServices.CharSet.Unicode, SetLastError:=True)> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As [String]) As UInt32
    End Function 'RegisterWindowMessage

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Returning 1 for the registered QueryCancelAutoPlay message tells the shell to cancel
        ' autoplay; the shell sends it only to the foreground window.
        If m.Msg = g_QueryCanceLAutoPlay Then
            'Suppress autoplay
            m.Result = New IntPtr(1)
        Else
            MyBase.WndProc(m)
        End If
    End Sub 'WndProc

    Dim DriveList() As String
    Dim DriveCount As Integer
    ''' <summary>
    ''' Runs every 200 ms and compares list lengths only, so a drive counts as new only when the
    ''' list grows, and only the first unseen drive is shown.
    ''' </summary>
    Private Sub TmrUSB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrUSB.Tick
        Dim EndDriveList() As String
        'get the end drive list
        EndDriveList = IO.Directory.GetLogicalDrives()
        'is the array longer than than original
        If (DriveList.GetUpperBound(0) < EndDriveList.GetUpperBound(0)) Then
            'new drive. figure out which drive is new
            Dim i As Integer = 0
            For i = 0 To EndDriveList.GetUpperBound(0)
                'loop through the drivelist to see if we have seen it before. default false, set to true if seen
                Dim Found As Boolean = False
                Dim j As Integer = 0
                For j = 0 To DriveList.GetUpperBound(0)
                    'compare this to the original list
                    If DriveList(j) = EndDriveList(i) Then
                        'found a match, break out!
                        Found = True
                        Exit For
                    End If
                Next
                'have we seen this drive? if not, record it, and display
                If Not Found Then
                    ' GetLogicalDrives yields roots such as "E:\", so the label holds a path the
                    ' marker file name can be appended to.
                    Me.LblUSBDriveLetter.Text = EndDriveList(i).TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
                    LblUSBDriveLetter.Visible = True
                    LblUSBDetected.Visible = True
                    btnInitialize.Enabled = True
                    picUSB.Visible = True
                    Exit For
                End If
            Next
        End If
        'is the original array longer than this one (drive was removed)
        If (DriveList.GetUpperBound(0) > EndDriveList.GetUpperBound(0)) Then
            'a drive was removed
            LblUSBDriveLetter.Visible = False
            LblUSBDetected.Visible = False
            btnInitialize.Enabled = False
            picUSB.Visible = False
        End If
        'set drivelist equal to enddrivelist
        DriveList = EndDriveList
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub FrmUSBDrive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'get the list of current logical drives on the system
        DriveList = IO.Directory.GetLogicalDrives()
        'fill the array of drives
        DriveCount = DriveList.GetUpperBound(0)
        btnInitialize.Enabled = False
        'Get QueryCancelAutoPlay message for supressing autoplay
        Try
            g_QueryCanceLAutoPlay = RegisterWindowMessage("QueryCancelAutoPlay")
        Catch ex As TypeLoadException
            ' No user32.dll here (DllNotFound or EntryPointNotFound): no message is registered, the id stays 0.
        End Try
    End Sub

    Private Sub btnInitialize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitialize.Click
        Try
            ' Skips C:, A: and B:; on those drives nothing is written and the form stays open.
            If Not (LblUSBDriveLetter.Text.Contains("C:") Or LblUSBDriveLetter.Text.Contains("A:") Or LblUSBDriveLetter.Text.Contains("B:")) Then
                ' Example: "E:\" + "V4520" gives "E:\V4520"; an existing file there is
                ' overwritten.
                System.IO.File.WriteAllText(LblUSBDriveLetter.Text + "V4520", "HKJ778HHID15")
                MsgBox("The USB drive was initialized successfully.", vbInformation)
                Me.Close()
            End If
        Catch

        End Try

    End Sub
End Class
