Public Class SupportTests

    <Fact>
    Public Sub BencodingRoundTripsDictionariesListsStringsAndIntegers()
        Dim value As New SortedList(StringComparer.Ordinal)
        value("b") = New ArrayList From {CLng(-3), Text.Encoding.ASCII.GetBytes("xy")}
        value("a") = CLng(42)
        Dim bytes As Byte() = ArchiveIo.BencodeObject(value)
        Assert.Equal("d1:ai42e1:bli-3e2:xyee", Text.Encoding.ASCII.GetString(bytes))
        Dim back As SortedList = DirectCast(ArchiveIo.Decode(bytes), SortedList)
        Assert.Equal(42L, back("a"))
        Assert.Equal(-3L, DirectCast(back("b"), ArrayList)(0))
    End Sub

End Class
