Imports Microsoft.VisualBasic.CompilerServices
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Windows.Forms


Namespace Common
''' <summary>
''' Compares ListView items by the text of one column.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer
    ''' 比較する列番号
    Private _column As Integer
    ''' 昇順か降順か
    Private _order As SortOrder

    ''' デフォルトのコンストラクタ
    ''' 0列目，並べ替えなしとする
    Public Sub New()
        _column = 0
        _order = SortOrder.None
    End Sub

    ''' 比較する列番号と，昇順降順を指定するコンストラクタ
    ''' @param column   比較する列番号
    ''' @param order    並び順
    Public Sub New(column As Integer, _
                   order As SortOrder)
        _column = column
        _order = order
    End Sub

    ''' x < y     :       戻り値 < 0
    ''' x == y    :       戻り値 = 0
    ''' x > y     :       戻り値 > 0
    ''' @param x    比較するオブジェクトその1
    ''' @param y    比較するオブジェクトその2
    ''' @return     比較結果
    ''' @see        IComparer.Compare
    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        Dim compareResult As Integer = 0
        ' ListViewItemにキャスト
        Dim lviX As ListViewItem = CType(x, ListViewItem)
        Dim lviY As ListViewItem = CType(y, ListViewItem)
        ' 列番号の項目を比較する
        compareResult = [String].Compare(lviX.SubItems(_column).Text, lviY.SubItems(_column).Text)
        ' 降順の時は，符号を反転させる
        If _order = SortOrder.Descending Then
            compareResult = -compareResult
        ElseIf _order = SortOrder.None Then
            ' With no order, every pair compares equal.
            compareResult = 0
        End If
        Return compareResult
    End Function
End Class
End Namespace
