''' <summary>
''' Checks the MigrationSupport helpers. The keyed Collection counts from one, accepts Integer, Long
''' or Short indexes and inserts before or after a position. The string functions count positions
''' from one and clamp lengths that run past the end. The tests also cover Like patterns,
''' ReplaceStr, date-to-number conversion, and the CommonDialog and Form wrappers. Each test builds
''' its own objects, so no state passes between them.
''' </summary>
Public Class MigrationSupportTests

    <Fact>
    Public Sub CollectionFindsItemsByOneBasedIndexAndByKey()
        Dim items As New MigrationSupport.Collection(Of String)
        items.Add("first", "a")
        items.Add("third", "c")
        ' Inserting after index 1 places "second" between the two earlier items.
        items.Add("second", "b", afterIndex:=1)

        Assert.Equal(3, items.Count)
        Assert.Equal({"first", "second", "third"}, {items(CObj(1)), items(CObj(2)), items(CObj(3))})
        Assert.Equal("third", items(CObj("c")))
        ' Removing by key shifts the later items down, so "second" becomes index 1.
        items.Remove("a")
        Assert.Equal("second", items(CObj(1)))
        ' An unknown key throws instead of returning Nothing.
        Assert.Throws(Of IndexOutOfRangeException)(Function() items(CObj("z")))
    End Sub

    <Fact>
    Public Sub StringFunctionsCountFromOneAndClampToTheString()
        Assert.Equal("BCD", SystemExtensions.Mid("ABCDE", 2, 3))
        Assert.Equal("DE", SystemExtensions.Mid("ABCDE", 4, 10))
        ' A start of 0 gives an empty string rather than an error.
        Assert.Equal("", SystemExtensions.Mid("ABCDE", 0, 2))
        Assert.Equal("AB", SystemExtensions.Left("ABCDE", 2))
        Assert.Equal("ABCDE", SystemExtensions.Right("ABCDE", 9))
        Assert.Equal(3, SystemExtensions.InStr("ABCDE", "CD"))
        Assert.True(SystemExtensions.Like("K-102", "K-###"))
        ' Like is case-sensitive, so the lowercase k fails to match.
        Assert.False(SystemExtensions.Like("k-102", "K-*"))
    End Sub

    <Fact>
    Public Sub CollectionClearEmptiesItAndIndexesMayBeLongOrShort()
        Dim items As New MigrationSupport.Collection(Of String)
        items.Add("first", "a")
        items.Add("second", "b")
        Assert.Equal("second", items(CObj(2L)))
        Assert.Equal("first", items(CObj(1S)))
        ' Inserting before index 2 pushes "second" to position 3.
        items.Add("between", "c", beforeIndex:=2L)
        Assert.Equal("between", items(CObj(2)))

        items.Clear()
        Assert.Equal(0, items.Count)
        items.Add("again", "a")
        Assert.Equal("again", items(CObj(1)))
    End Sub

    <Fact>
    Public Sub LikeReplaceStrAndToLngFollowVb()
        Assert.True(SystemExtensions.Like("abc", "a?c"))
        Assert.False(SystemExtensions.Like("ac", "a?c"))
        ' Here "+", "(" and "|" match themselves literally, and only "#" stands for a digit.
        Assert.True(SystemExtensions.Like("1+1 (a|b)", "1+# (a|b)"))
        ' This fails because the literal "+" and the bracketed text are missing.
        Assert.False(SystemExtensions.Like("11 a", "1+# (a|b)"))
        Assert.Equal("itzp", SystemExtensions.ReplaceStr("itop", "o", "z", 0))
        Dim day As New Date(2024, 5, 1)
        Assert.Equal(CLng(SystemExtensions.ToInt(day)), SystemExtensions.ToLng(day))
    End Sub

    <Fact>
    Public Sub CommonDialogHasAFontBeforeOneIsChosen()
        Dim dialog As New MigrationSupport.UI.CommonDialog
        Assert.False(String.IsNullOrEmpty(dialog.FontName))
        dialog.FontBold = True
        Assert.True(dialog.FontBold)
    End Sub

    <Fact>
    Public Sub AHiddenFormClosesByCode()
        Dim frm As New MigrationSupport.UI.Form
        frm.Show()
        frm.Hide()
        frm.Close()
        ' Closing a form that is hidden still disposes it.
        Assert.True(frm.IsDisposed)
    End Sub

End Class
