''' <summary>
''' The Bririnia setup wizard, and the requests that the settings dialogs hand to the USB transfer
''' dialogs.
''' </summary>
Module tpBririniaWizardMod

    ' A settings dialog fills tpFileName and tpRecords and raises its flag; the USB transfer dialog
    ' writes that file to the clock's USB drive once and clears the flag.
    Public tpFileName As String = ""
    Public tpRecords() As String
    Public tpBririniaSettings_F As Boolean
    Public tpBririniaGetPastSetting_F As Boolean
    Public tpBririniaEmployeeSetup_F As Boolean
    Public tpExtremeDateTimeSetting_F As Boolean
    Public tpExtremeGetPastSetting_F As Boolean
    Public tpExtremeNameSetting_F As Boolean

    ''' <summary>
    ''' The intro page picks the method: Network opens the network setup page, USB Drive the USB
    ''' transfer steps. Then the iButton page and the closing page follow. Prev (Retry) on the
    ''' second page goes back to the intro; Exit Wizard (Cancel) or closing a page ends the wizard.
    ''' </summary>
    Public Sub BririniaWizard()

RestartBririniaWizard:
        Dim Step1 As New WizBririnia1Intro
        Step1.ShowDialog()
        If Step1.DialogResult <> DialogResult.OK Then Exit Sub

        Dim Step2 As Form
        If BririniaNew.EthernetEnabled Then
            Step2 = New WizBririnia3Ethernet
        Else
            Step2 = New WizBririnia4NewStationSteps
        End If
        Step2.ShowDialog()

        Select Case Step2.DialogResult
            Case DialogResult.Retry
                GoTo RestartBririniaWizard
            Case DialogResult.OK
            Case Else
                Exit Sub
        End Select

        Dim Step3 As New WizBririnia3biButtons
        Step3.ShowDialog()
        If Step3.DialogResult <> DialogResult.OK Then Exit Sub

        Dim Step4 As New WizBririnia5Finish
        Step4.ShowDialog()

    End Sub

End Module
