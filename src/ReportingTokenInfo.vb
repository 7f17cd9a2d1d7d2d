''' <summary>
''' The token and tag are byte arrays written as an object of index to number, like messageSecret.
''' </summary>
Public Class ReportingTokenInfo
    Property reportingToken As Dictionary(Of String, Integer)
    Property reportingTag As Dictionary(Of String, Integer)
    Property version As Integer
End Class
