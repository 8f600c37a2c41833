Public Class MigrationSupportTests

    <Fact>
    Public Sub CollectionFindsItemsByOneBasedIndexAndByKey()
        Dim items As New MigrationSupport.Collection(Of String)
        items.Add("first", "a")
        items.Add("third", "c")
        items.Add("second", "b", afterIndex:=1)

        Assert.Equal(3, items.Count)
        Assert.Equal({"first", "second", "third"}, {items(CObj(1)), items(CObj(2)), items(CObj(3))})
        Assert.Equal("third", items(CObj("c")))
        items.Remove("a")
        Assert.Equal("second", items(CObj(1)))
        Assert.Throws(Of IndexOutOfRangeException)(Function() items(CObj("z")))
    End Sub

    <Fact>
    Public Sub StringFunctionsCountFromOneAndClampToTheString()
        Assert.Equal("BCD", SystemExtensions.Mid("ABCDE", 2, 3))
        Assert.Equal("DE", SystemExtensions.Mid("ABCDE", 4, 10))
        Assert.Equal("", SystemExtensions.Mid("ABCDE", 0, 2))
        Assert.Equal("AB", SystemExtensions.Left("ABCDE", 2))
        Assert.Equal("ABCDE", SystemExtensions.Right("ABCDE", 9))
        Assert.Equal(3, SystemExtensions.InStr("ABCDE", "CD"))
        Assert.True(SystemExtensions.Like("K-102", "K-###"))
        Assert.False(SystemExtensions.Like("k-102", "K-*"))
    End Sub

End Class
