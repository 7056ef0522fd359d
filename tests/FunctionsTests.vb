''' <summary>
''' Checks the three helpers against fixed inputs: writing numbers as hex, reading hex back as a
''' Double, and taking the text between tags.
''' </summary>
Public Class FunctionsTests
    <Fact>
    Public Sub DecToHexWritesHex()
        Assert.Equal("FF", DecToHex(255))
    End Sub

    <Fact>
    Public Sub HexToDecReadsHex()
        Assert.Equal(31.0, HexToDec("1F"))
    End Sub

    <Fact>
    Public Sub CutStringTakesTextBetweenTags()
        Assert.Equal("hi", CStr(cut_string("<a>hi</a>")))
    End Sub

    <Fact>
    Public Sub DecToHexDigitsAndPadding()
        ' Values below 16 come back with a leading zero, as 0A and 00 show.
        Assert.Equal("1000", DecToHex(4096))
        Assert.Equal("0A", DecToHex(10))
        Assert.Equal("00", DecToHex(0))
    End Sub

    <Fact>
    Public Sub HexToDecRefusesText()
        ' Non-hex input must fail with InvalidCastException in particular.
        Assert.Throws(Of InvalidCastException)(Sub() HexToDec("zz"))
    End Sub

    <Fact>
    Public Sub CutStringWithoutText()
        ' Empty content, a missing closing tag and a missing opening tag each yield an empty
        ' string.
        Assert.Equal("", CStr(cut_string("<r></r>")))
        Assert.Equal("", CStr(cut_string("<r>OK")))
        Assert.Equal("", CStr(cut_string("</r>")))
    End Sub
End Class
