''' <summary>
''' The received message's key, read from the "id" object of its JSON.
''' </summary>
Public Class ReceivedId
    Property fromMe As Boolean
    Property remote As String
    Property id As String
    Property _serialized As String
End Class
