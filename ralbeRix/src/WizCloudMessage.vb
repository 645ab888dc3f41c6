''' <summary>
''' Tells why the smartphone apps need the ZalvaRex Cloud folder; Next (OK) goes on to locate it.
''' </summary>
Public Class WizCloudMessage

End Class
