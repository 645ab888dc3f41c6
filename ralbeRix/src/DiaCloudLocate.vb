''' <summary>
''' The cloud wizard's name for locating the ZalvaRex Cloud folder: the same dialog as
''' DiaCloudPathLocate.
''' </summary>
Public Class DiaCloudLocate
    Inherits DiaCloudPathLocate

    Public Sub New(ByVal CloudRoot As String)
        MyBase.New(CloudRoot)
    End Sub

End Class
