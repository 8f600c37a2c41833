Imports System.Reflection
Imports System.Runtime.Serialization
Imports DalvoNor.Model
Imports DalvoNor.ViewModel

''' <summary>
''' The view models read their services from the WPF application object in their constructors,
''' which Mono lacks; these jobs are reached on an instance made without them (the methods under
''' test touch none of those services).
''' </summary>
Public Class ViewModelTests

    Private Shared Function Create(Of T)() As T
        Return DirectCast(FormatterServices.GetUninitializedObject(GetType(T)), T)
    End Function

    <Fact>
    Public Sub LabourRateSwitchMonthFollowsTheOrdererRule()
        Dim vm = Create(Of ViewModel_歩掛年月日)()
        Assert.Equal(4, vm.get切り替え月("国交省", 202405, ""))
        Assert.Equal(6, vm.get切り替え月("[単価適用日]が6月以降の場合は同年度、6月より前の場合は前年度", 202405, ""))
        ' Kanagawa (orderer region 14) moved its switch to August for the 2020 fiscal year only.
        Dim 神奈川 = "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度_神奈川県"
        Assert.Equal(8, vm.get切り替え月(神奈川, 202010, "V14001"))
        Assert.Equal(7, vm.get切り替え月(神奈川, 202104, "V14001"))
        Assert.Equal(7, vm.get切り替え月(神奈川, 202010, "V34001"))
        Assert.Equal(8, vm.get切り替え月("広島市委託", 201904, ""))
        Assert.Equal(7, vm.get切り替え月("広島市委託", 201903, ""))
        Assert.Equal(0, vm.get切り替え月("画面指定", 202405, ""))
    End Sub

    <Fact>
    Public Sub KeywordSearchNarrowsHitsToTheNumericRange()
        Dim vm = Create(Of ViewModel_Kensaku)()
        Dim hits = {"管 φ100", "管 φ150", "管 φ250", "継手", "異径管 φ150×100"}.Select(Function(n) New KensakuTaisyoMeisai_Model With {.名称 = n}).ToList
        Dim 数値範囲検索 = GetType(ViewModel_Kensaku).GetMethod("数値範囲検索", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Dim kept = DirectCast(数値範囲検索.Invoke(vm, New Object() {hits, "100～200"}), List(Of KensakuTaisyoMeisai_Model))
        ' A name holding two numbers in the range is kept once.
        Assert.Equal({"管 φ100", "管 φ150", "異径管 φ150×100"}, kept.Select(Function(m) m.名称))
        ' "-" and "^" separate the bounds as well; no range keeps every hit.
        Assert.Single(DirectCast(数値範囲検索.Invoke(vm, New Object() {hits, "200-300"}), List(Of KensakuTaisyoMeisai_Model)))
        Assert.Same(hits, 数値範囲検索.Invoke(vm, New Object() {hits, ""}))
    End Sub

End Class
