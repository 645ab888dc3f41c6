' Runs a rename as a file round trip. OK_Button_Click strips the clock number down to a key, arms
' fswResponse on the response folder, writes a SET NAME command file and then waits through
' tpTimeOut. Meanwhile fswResponse_Changed sets the shared Gotit_F flag once that key's response
' file exists. The new name is stored in ClockStns and persisted only after tpExtractResponse
' accepts the reply.
Imports System.IO
''' <summary>
''' Renames the clock at ClockStns(ClkIndex) by sending a command file to the Bririnia Service, waiting
''' for its response file, then saving the new name locally or remotely.
''' </summary>
Public Class DiaBririniaNetSetClockName

    Private Sub DiaNetSetClockName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtStationName.Text = ClockStns(ClkIndex).Name
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim tmpStr As String = "SET NAME" & vbTab, SN As String = ""
        SN = ClockStns(ClkIndex).Number
        ' Every "4520" and then every hyphen is removed, so a Number of "4520-123" becomes "-123"
        ' and then "123"; fswResponse_Changed repeats this derivation and must stay in step.
        SN = SN.Replace("4520", "")
        SN = SN.Replace("-", "")

        Try
            tmpStr &= TxtStationName.Text.Trim
            ' fswResponse_Changed only checks that the file exists, so a leftover response file
            ' would otherwise look like an answer.
            tpDeleteResponseFile(SN)

            '------------------------------
            'Watch Response path for the answer back
            fswResponse.Path = tpSysInfo.NetResponsePath.Replace("\"c, IO.Path.DirectorySeparatorChar) ' the watcher takes no backslashes (Mono)
            ' Events are enabled before the command is written so that a quick reply is not
            ' missed.
            fswResponse.EnableRaisingEvents = True

            If tpWriteNetCommandFile(SN, tmpStr) Then

                Gotit_F = False
                If tpTimeOut(10000) Then MsgBox("Timed out!  The Bririnia Service is either not running or this particular clock is not connected.", MsgBoxStyle.Exclamation)
                If Gotit_F Then
                    Dim str As String = ""
                    ' When extraction fails, str holds the text that is shown as the error.
                    If tpExtractResponse(SN, "SET NAME", str) Then
                        MsgBox("The Name was set successfully.", MsgBoxStyle.Information)
                        ClockStns(ClkIndex).Name = TxtStationName.Text.Trim

                        If tpSysInfo.Remote Then

                            Dim d2 As New BririniaStnRec

                            d2.SN = ClockStns(ClkIndex).Number
                            GetBririniaCloudProperties(d2)
                            ' Name is assigned after GetBririniaCloudProperties so the call cannot
                            ' overwrite it.
                            d2.Name = TxtStationName.Text.Trim
                            tpWriteBririniaPropertiesFile(d2)
                        Else
                            Dim HputclocksetngTableAdapter2 As New alvovexNetworkTableAdapters.tbl4520TableAdapter
                            ' The table row is keyed by the full Number, not the stripped SN.
                            HputclocksetngTableAdapter2.SetLogicalName(ClockStns(ClkIndex).Name, ClockStns(ClkIndex).Number)
                        End If

                    Else
                        MsgBox(str, MsgBoxStyle.Exclamation)
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Reached after success, failure or an exception, so the watcher is switched off and the
        ' dialog returns OK in each case.
        fswResponse.EnableRaisingEvents = False
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub fswResponse_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fswResponse.Changed

        ' Watch Response path for the answer back
        Dim filepath As String = ""
        Dim SN As String = ""
        SN = ClockStns(ClkIndex).Number
        SN = SN.Replace("4520", "")
        SN = SN.Replace("-", "")

        filepath = ""
        ' The expected reply file is the key plus "Response.txt", for example "123Response.txt".
        filepath = Path.Combine(tpSysInfo.NetResponsePath, SN & "Response.txt")
        If File.Exists(filepath) Then
            Gotit_F = True
        End If


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
