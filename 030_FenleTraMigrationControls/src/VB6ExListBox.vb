''' <summary>
''' Extends the WinForms ListBox with the VB6 list API: an Integer ItemData list kept aligned with
''' Items, plus NewIndex, List, ListCount and ListIndex. AddItem inserts each ItemData 0 at the
''' position Items.Add reports, so a sorted list stays aligned. Both AddItem forms insert into Items
''' before ItemData, so a failed insert leaves ItemData unchanged; the single-argument form swallows
''' any exception, while the positioned form rethrows. The ItemData setter never grows the list:
''' before the first AddItem it does nothing, and an index past the end throws. List throws on an
''' out-of-range index.
''' </summary>
Public Class VB6ExListBox
    Inherits System.Windows.Forms.ListBox
    'デフォルトプロパティ、ItemDataをエミュレートするデータ記憶領域
    Protected _lstItemData As List(Of Integer)

    '最後に追加したリストアイテムのインデックス
    Protected _NewIndex As Integer = -1

    'デフォルトプロパティを持っている場合は、Index番号で設定、取得する
    Default Public Property [ItemData](ByVal index As Integer) As Integer
        Get
            If _lstItemData Is Nothing Then
                Return 0
            Else
                If index < 0 Then
                    Throw New ArgumentException("indexに負の整数が指定されています。indexは0以上の整数でなければななりません。")
                End If
                If _lstItemData.Count <= index Then
                    Throw New ArgumentException("範囲外のindexが指定されています。")
                End If
                Return _lstItemData(index)
            End If
        End Get
        Set(ByVal value As Integer)
            If _lstItemData IsNot Nothing Then
                If index < 0 Then
                    Throw New ArgumentException("indexに負の整数が指定されています。indexは0以上の整数でなければななりません。")
                End If
                If _lstItemData.Count <= index Then
                    Throw New ArgumentException("範囲外のindexが指定されています。")
                End If
                _lstItemData(index) = value
            End If
        End Set
    End Property

    '要素を追加するメソッド
    Public Overloads Sub AddItem(ByVal item As String)
        Try
            Dim addedIndex As Integer = Me.Items.Add(item)
            If _lstItemData Is Nothing Then
                _lstItemData = New List(Of Integer)
                _lstItemData.Clear()
            End If
            If addedIndex <= _lstItemData.Count Then _lstItemData.Insert(addedIndex, 0) Else _lstItemData.Add(0)
            _NewIndex = addedIndex
        Catch ex As Exception
        End Try
    End Sub

    '要素を指定位置に追加するメソッド
    Public Overloads Sub AddItem(ByVal item As String, ByVal index As Integer)
        Try
            Me.Items.Insert(index, item)
            If _lstItemData Is Nothing Then
                _lstItemData = New List(Of Integer)
                _lstItemData.Clear()
            End If
            _lstItemData.Insert(index, 0)
            _NewIndex = index
        Catch ex As Exception
            Throw '上位でメッセージ表示
        End Try
    End Sub

    '指定位置に追加された項目を取得するメソッド
    Public Sub RemoveItem(ByVal index As Integer)
        If index < 0 Then
            Throw New ArgumentException("indexに負の整数が指定されています。")
        End If
        If index > Me.Items.Count - 1 Then
            Throw New ArgumentException("範囲外のindexが指定されています。")
        End If
        Me.Items.RemoveAt(index)
        If Not _lstItemData Is Nothing Then
            _lstItemData.RemoveAt(index)
        End If
    End Sub

    Public ReadOnly Property NewIndex() As Integer
        Get
            Return _NewIndex
        End Get
    End Property

    Public ReadOnly Property List(ByVal index As Integer) As String
        Get
            If index < 0 Then
                Throw New ArgumentException("indexに負の整数が指定されています。")
            End If
            If index > Me.Items.Count - 1 Then
                Throw New ArgumentException("範囲外のindexが指定されています。")
            End If
            Return CType(Me.Items(index), String)
        End Get
    End Property

    Public ReadOnly Property ListCount() As Integer
        Get
            If Me.Items Is Nothing Then Return 0
            Return Me.Items.Count
        End Get
    End Property

    Public Property ListIndex() As Integer
        Get
            Return Me.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            Me.SelectedIndex = Value

        End Set
    End Property

    'Clear
    Public Sub Clear()
        If Not _lstItemData Is Nothing Then _lstItemData.Clear()
        If Not Me.Items Is Nothing Then Me.Items.Clear()
    End Sub

End Class
