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

End Class
