Imports System.Runtime.Serialization

''' <summary>
''' The view model reads its services from the WPF application object in its constructor, which
''' Mono lacks; these jobs are reached on an instance made without them (the methods under test
''' touch none of those services).
''' </summary>
Public Class KiniriTests

    <Fact>
    Public Sub CodePrefixOfAThreeCharacterCodeThatLooksLikeAPrefix()
        Dim vm = DirectCast(FormatterServices.GetUninitializedObject(GetType(Kiniri_ViewModel)), Kiniri_ViewModel)
        Assert.Equal("KZ KZK", vm.コード_先頭3バイト付加("K", "KZK"))
    End Sub
End Class
