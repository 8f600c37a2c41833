Imports System.Runtime.Serialization
Imports DalvoNor.Model
Imports DORVEVIA.Cyokkou

''' <summary>
''' The design-document tree and the rental-rate formula lookup, which touch no WPF type. The view
''' model is made without its constructor (which reads the WPF application object) and given
''' in-memory datasets.
''' </summary>
Public Class CyokkouTests

    <Fact>
    Public Sub RenamingATopLevelRecordRenamesItsNode()
        Dim row As New Row_T000_T040 With {.T000_L002_設計書階層カウントNo = 10, .T000_L004_設計書階層親No = 0,
                                           .T000_L003_設計書階層行 = 1, .T040_A011_名称 = "工事"}
        ' As GetTree_T000_T040_2 builds it: a root without a record, the top-level record added below it.
        Dim root As New Cyokkou_TreeViewModel("0", "0", {row})
        root.AddChild(0, row)
        row.T040_A011_名称 = "本工事"
        Assert.Equal("本工事", root.Children.Single._Text)
    End Sub

    <Fact>
    Public Sub RentalFormulaIsReturnedWhenTheClassificationIsNull()
        Dim vm = DirectCast(FormatterServices.GetUninitializedObject(GetType(Cyokkou_ViewModel_SonryouTanka)), Cyokkou_ViewModel_SonryouTanka)
        vm._dsUser = New DataSet_User
        vm._dmUser = New DataManager_User("")
        Dim nendo As New Date(2024, 4, 1)
        ' Type "K" with no row given: key S0K and K000 3, row 1, branch from shtI017.
        vm._dsUser.T228.AddT228Row(0, 0, nendo, nendo, "S0K0000000003", 1, 5, Nothing, "", "[A]*2", 0, "")
        Dim strA010 = "", strM010 = "", blnData = False
        Assert.True(vm.Get_SonryouTanka_KeisanShiki(0, "K", 0, 0, 0, 5, nendo, strA010, strM010, blnData))
        Assert.True(blnData)
        Assert.Equal("[A]*2", strM010)
    End Sub

End Class
