''' <summary>
''' 階層関連のインターフェース
''' </summary>
''' <remarks></remarks>
Public Interface Interface_T_Kaiso
    ''' <summary>
    ''' ID and ParentID identify a node and its parent by number, while ParentMeisai and
    ''' ChildrenMeisa hold the same hierarchy as object links.
    ''' </summary>
    Property ID As Integer
    Property ParentID As Integer
    Property ParentMeisai As Interface_T_Kaiso
    Property ChildrenMeisa() As ICollection(Of Interface_T_Kaiso)
    ''' <summary>
    ''' Both interfaces expose the System.Data.DataRow behind an implementing object.
    ''' </summary>
    Property OriginalDataRow() As System.Data.DataRow
End Interface

''' <summary>
''' 明細ファイル関連のインターフェース
''' </summary>
''' <remarks></remarks>
Public Interface Interface_T_Meisai
    Property ID As Integer
    Property OriginalDataRow() As System.Data.DataRow
End Interface
