''' <summary>
''' Reads the JSON file named by the first command-line argument into a ReceivedCommand, then prints
''' its serialized id, sender, body and mentioned JIDs.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim command = JsonSerializer.Deserialize(Of ReceivedCommand)(IO.File.ReadAllText(args(0)))
        Console.WriteLine($"id: {command.id._serialized}")
        Console.WriteLine($"from: {command.from}")
        Console.WriteLine($"body: {command.body}")
        ' The list stays Nothing when the JSON has no mentionedJidList key, so it is checked
        ' before the loop.
        If command.mentionedJidList Is Nothing Then
            Console.WriteLine("mentions: none")
        Else
            For Each jid In command.mentionedJidList
                Console.WriteLine($"mentions: {jid}")
            Next
        End If
    End Sub
End Module
