Imports System.ServiceProcess
Imports System.Runtime.InteropServices
Imports System.Threading
Imports system.Xml
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub mnuServiceInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServiceInstall.Click
        ' display the ZalvaRex service installation dialog

        Dim diaFrm As DiaServiceInfo
        Dim tpPnt As Process
        Dim tpPntInfo As ProcessStartInfo = New ProcessStartInfo
        Dim tpFilePath As String


        diaFrm = New DiaServiceInfo

        diaFrm.ShowDialog()

        ' if the dialog was successful then try to start installation program
        If diaFrm.DialogResult <> Windows.Forms.DialogResult.OK Then Return

        tpFilePath = Application.StartupPath
        ' Errors here that the inner handler does not catch are silently ignored and the dialog
        ' simply ends.
        Try
            ' try to launch the service installer program
            tpPntInfo.FileName = tpFilePath & "\ZalvaRex Service Installation\ZalvaRex Service Setup.exe"

            Try
                ' start progam and wait for it to exit
                tpPnt = Process.Start(tpPntInfo)
                ' WaitForExit blocks this UI thread until the installer closes, so the service
                ' status below is read only after the installer has finished.
                tpPnt.WaitForExit()
                tpPnt.Dispose()

                ' refresh ZalvaRex service status
                If Not SetuptpBririniaService() Then Return

                ' successfully installed, now turn on check mark and visible property
                tpCheckNetwork_F = True
                tpService_F = True
                mnuService.Visible = True

                If tpSysInfo.CloudConnection = True Then
                    ' The LocalMachine setting is the value used. The CurrentUser copy is
                    ' rewritten only when it differs from it.
                    tpSysInfo.ServiceAutoCollect = tpCloudWizardMod.tpGetServiceAutoCloudCollect("LocalMachine")
                    mnuEnableCloudAutoCollection.Visible = True
                    mnuEnableCloudAutoCollection.Checked = tpSysInfo.ServiceAutoCollect
                    Dim bAutoCloud As Boolean = tpCloudWizardMod.tpGetServiceAutoCloudCollect("CurrentUser")
                    If bAutoCloud <> tpSysInfo.ServiceAutoCollect Then
                        'update tcmsettings.xml file for current user
                        tpCloudWizardMod.tpSetServiceAutoCloudCollect(tpSysInfo.ServiceAutoCollect)
                    End If
                End If

            Catch ex As Exception
                ' unable to lauch due to a permission problem
                MsgBox("Failed to launch the ZalvaRex Service Installation." _
                       & vbNewLine & vbNewLine _
                       & "Refer to the ZalvaRex installation disk to install the service the disk.", _
                       MsgBoxStyle.Exclamation)
                Return
            End Try

        Catch
            ' ignore
        End Try
    End Sub

    Private Sub mnuCheckForUpdates_Click(sender As Object, e As EventArgs) Handles mnuCheckForUpdates.Click
        tpCheckForUpdates()
    End Sub

    Public Function tpCheckForUpdates() As Boolean
        tpCheckForUpdates = False
        ' ensure only one copy running
        Dim tpFilePath As String
        Dim tpPnt As Process          'ZalvaRex process
        Dim tpPntInfo As ProcessStartInfo = New ProcessStartInfo
        Dim tpSrvPath As String

        ' get program file path for this pc
        tpFilePath = Application.StartupPath

        ' The update checker is looked for one folder above the startup folder, e.g.
        ' "C:\Apps\Clock\bin" gives "C:\Apps\Clock".
        tpSrvPath = Path.GetDirectoryName(tpFilePath)
        Try
            ' try to launch the Update Checker program
            tpPntInfo.FileName = tpSrvPath & "\tpUpdateChecker.exe"

            ' If the update checker is already running, its window is brought to the front instead
            ' of starting a second copy.
            If Process.GetProcessesByName("tpUpdateChecker").Length > 0 Then

                Dim iI As Integer
                Dim iId As Integer
                Dim piX As Process() = Process.GetProcesses
                ' Only the first process found with that name is activated.
                For iI = 0 To piX.GetUpperBound(0)
                    If piX(iI).ProcessName = "tpUpdateChecker" Then
                        iId = piX(iI).Id
                        Exit For
                    End If
                Next iI
                AppActivate(iId)
            Else
                Try
                    ' start progam
                    tpPnt = Process.Start(tpPntInfo)
                    If tpPnt IsNot Nothing Then tpPnt.Dispose()

                Catch E As Exception
                    ' unable to lauch due to a permission problem
                    MsgBox("Failed to launch ZalvaRex Update Checker." _
                           & vbNewLine & vbNewLine _
                           & "Check to make sure that ZalvaRex Update Checker is installed on this computer.", _
                           MsgBoxStyle.Exclamation)
                    Return False
                End Try
            End If
            tpCheckForUpdates = True
        Catch
            ' ignore
        End Try
    End Function

    Private Sub fswaXPhone_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswaXPhone.Changed
        ' A file change only enables the refresh timer, so several Changed events for one write do
        ' not each refresh the view directly.
        tmrRefresh.Enabled = True
    End Sub

    Private Sub fswiXPhone_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswiXPhone.Changed
        tmrRefresh.Enabled = True
    End Sub

End Class
