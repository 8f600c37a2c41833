' Search view model for user basic unit prices; its constructor runs the base constructor and then
' names T214_基礎単価User_明細 as the detail model to search.
Imports DalvoNor.Model.DataSet_Hyoujyun
Imports DalvoNor.Model
Imports FenleTra.Common.ObraNex

''' <summary>
''' 基礎単価ユーザー
''' viewModel_単価_データ設定より分離。
''' </summary>
''' <remarks></remarks>
Public Class ViewModel_マスター検索_基礎単価_User
    Inherits ViewModel_マスター検索
#Region "プロパティ"

    Private _lst前回lstT116 As List(Of DataSet_Hyoujyun.T116Row)

    Private Event 検索進捗(ByVal パーセント As Integer) '時間が掛る場合。
#End Region


    Sub New()

        MyBase.New()

        _検索対象_明細_ModelName = "T214_基礎単価User_明細"

    End Sub


End Class
