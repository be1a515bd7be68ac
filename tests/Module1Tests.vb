Imports 一米亚马逊数据采集软件

''' <summary>The decoding and fetching that every run rests on, through CreateObject as Module1 calls it.</summary>
Public Class Module1Tests

    <Fact>
    Public Sub BytesToBstrDecodesUtf8WithOrWithoutBomAndGb2312()
        Dim utf8 As Byte() = Text.Encoding.UTF8.GetBytes("B0 水壶" & vbCrLf & "B1")
        Assert.Equal("B0 水壶" & vbCrLf & "B1", Module1.BytesToBstr(utf8))
        Assert.Equal("B0 水壶" & vbCrLf & "B1", Module1.BytesToBstr(Text.Encoding.UTF8.GetPreamble().Concat(utf8).ToArray()))
        Assert.Equal("保温杯 B2", Module1.BytesToBstr(Text.Encoding.GetEncoding("GB2312").GetBytes("保温杯 B2")))
    End Sub

    <Fact>
    Public Sub IsUTF8TellsUtf8FromShortAsciiAndOtherBytes()
        Assert.False(Module1.IsUTF8(New Byte() {&HE4, &HB8}))
        Assert.True(Module1.IsUTF8(New Byte() {&HEF, &HBB, &HBF, &H41}))
        Assert.False(Module1.IsUTF8(Text.Encoding.ASCII.GetBytes("abc")))
        Assert.True(Module1.IsUTF8(Text.Encoding.UTF8.GetBytes("a中")))
        Assert.False(Module1.IsUTF8(Text.Encoding.GetEncoding("GB2312").GetBytes("a中")))
    End Sub

    <Fact>
    Public Sub GethtmlGivesThePageOrEmptyWhenNothingListens()
        Using site As New TestSite()
            site.Pages("/dp/A1") = Text.Encoding.UTF8.GetBytes("<b>水壶</b>")
            Assert.Equal("<b>水壶</b>", Module1.gethtml(site.Url & "dp/A1"))
        End Using
        Assert.Equal("", Module1.gethtml("http://127.0.0.1:" & TestSite.FreePort() & "/dp/A1"))
    End Sub
End Class
