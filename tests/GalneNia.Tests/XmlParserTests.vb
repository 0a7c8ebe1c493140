''' <summary>
''' Checks that GalneNiaXmlParser turns parallel lists of field names and values into XML and back,
''' returning 0 on success, and that a parser holding a different key returns -1 on that XML.
''' </summary>
Public Class XmlParserTests
    <Fact>
    Public Sub CreateThenParseGivesTheRecordsBack()
        Dim parser As New GalneNiaXmlParser()
        ' Names repeat once per record and one value is empty; both must survive the round trip
        ' unchanged.
        Dim names As New List(Of String) From {"UserId", "UserName", "UserId", "UserName"}
        Dim values As New List(Of String) From {"1", "", "2", "Bob"}
        Dim xml As String = ""
        Assert.Equal(0S, parser.CreateXml(names, values, xml))
        Assert.StartsWith("<Auth><Data>", xml)

        Dim outNames As New List(Of String)
        Dim outValues As New List(Of String)
        Assert.Equal(0S, parser.ParseXml(outNames, outValues, xml))
        Assert.Equal(names, outNames)
        Assert.Equal(values, outValues)
    End Sub

    <Fact>
    Public Sub AnotherKeyCannotParse()
        Dim sender As New GalneNiaXmlParser()
        Dim xml As String = ""
        sender.CreateXml(New List(Of String) From {"UserId"}, New List(Of String) From {"7"}, xml)
        Dim receiver As New GalneNiaXmlParser()
        receiver.SetEncryptKey("123")
        Assert.Equal(-1S, receiver.ParseXml(New List(Of String), New List(Of String), xml))
    End Sub
End Class
