''' <summary>
''' Checks that JsonSerializer fills ReceivedCommand with its nested ReceivedId and
''' ReportingTokenInfo, including byte arrays written as index-keyed objects, and writes the to
''' field back out when serializing. A second case checks that an absent mentionedJidList stays
''' Nothing instead of becoming an empty list.
''' </summary>
Public Class ReceivedCommandTests
    <Fact>
    Sub ReadsAndWritesReceivedCommandJson()
        Dim json = "{""id"":{""fromMe"":false,""remote"":""4915550001@c.us"",""id"":""3EB0AA11"",""_serialized"":""false_4915550001@c.us_3EB0AA11""}," &
            """body"":""!help"",""from"":""4915550001@c.us"",""to"":""4915550002@c.us"",""t"":1765800000," &
            """mentionedJidList"":[""4915550003@c.us""],""messageSecret"":{""0"":9,""1"":81}," &
            """reportingTokenInfo"":{""reportingToken"":{""0"":7},""reportingTag"":{""0"":1},""version"":2}}"
        Dim command = JsonSerializer.Deserialize(Of ReceivedCommand)(json)
        Assert.Equal("false_4915550001@c.us_3EB0AA11", command.id._serialized)
        Assert.Equal("4915550001@c.us", command.id.remote)
        Assert.Equal("!help", command.body)
        Assert.Equal("4915550001@c.us", command.from)
        Assert.Equal("4915550002@c.us", command.to)
        Assert.Equal(1765800000L, command.t)
        Assert.Equal({"4915550003@c.us"}, command.mentionedJidList)
        ' messageSecret is read as a string-keyed dictionary, so "1" is the index key and 81 is
        ' the byte stored there.
        Assert.Equal(81, command.messageSecret("1"))
        Assert.Equal(2, command.reportingTokenInfo.version)
        Assert.Equal(7, command.reportingTokenInfo.reportingToken("0"))
        ' Contains matches only a substring, so field order and the other serialized fields do not
        ' affect this check.
        Assert.Contains("""to"":""4915550002@c.us""", JsonSerializer.Serialize(command))
    End Sub

    <Fact>
    Sub MissingMentionedJidListStaysNothing()
        Dim command = JsonSerializer.Deserialize(Of ReceivedCommand)("{""body"":""!help""}")
        Assert.Null(command.mentionedJidList)
    End Sub
End Class
