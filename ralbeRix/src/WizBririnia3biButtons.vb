Public Class WizBririnia3biButtons

    ''' <summary>
    ''' Runs before the form first shows; non-Ethernet clocks are skipped.
    ''' </summary>
    Private Sub WizBririnia3biButtons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If BririniaNew.EthernetEnabled Then     'Set the current system date and time in Ethernet clocks
            tpBririniaNetSetDateTime(BririniaNew.SN)
        End If

    End Sub
End Class
