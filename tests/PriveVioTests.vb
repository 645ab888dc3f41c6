Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class PriveVioTests

    <Fact>
    Public Sub StartWithoutServiceProgramKeepsDefaultHeader()
        Dim frm As New PriveVio.FrmMain()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "PriveVioEmpty" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim before As String = GetControl(frm, "lblUpdateHeader").Text
        GetType(PriveVio.FrmMain).GetField("tpAppsDir", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, dir)
        frm.tpGetCurrentStatus()
        Assert.Equal(before, GetControl(frm, "lblUpdateHeader").Text)
        Assert.False(GetControl(frm, "btnUpdate").Visible)
        frm.Dispose()
    End Sub

    Friend Shared Function GetControl(frm As Object, name As String) As Control
        Return DirectCast(frm.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm), Control)
    End Function
End Class
