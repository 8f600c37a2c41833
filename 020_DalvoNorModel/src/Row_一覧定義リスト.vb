' Row for one list definition. It carries the definition's classification, remarks, search method,
' name and status as strings, plus the records behind them: one Row_一覧定義表題 title record and lists
' of Row_一覧定義履歴 and Row_一覧定義詳細 rows. The full constructor fills every field at once, and the empty
' one leaves them all Nothing so they can be filled property by property. Implementing
' INotifyPropertyChanged lets the row be bound, with OnPropertyChanged as the place in this class
' that raises the event.
Imports System.ComponentModel

Public Class Row_一覧定義リスト
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' The strings 一覧定義表題, 一覧定義履歴 and 一覧定義詳細 are stored separately from the rec/lst arguments.
    ''' Nothing here derives one from the other, so changing one leaves the other as it was.
    ''' </summary>
    Public Sub New(ByVal 分類１ As String, _
        ByVal 分類２ As String, _
        ByVal 分類３ As String, _
        ByVal 備考 As String, _
        ByVal 備考_社内 As String, _
        ByVal 検索方法 As String, _
        ByVal 一覧定義名 As String, _
        ByVal 一覧定義表題 As String, _
        ByVal 一覧定義履歴 As String, _
        ByVal 一覧定義詳細 As String, _
        ByVal 更新 As String, _
        ByVal rec一覧定義表題 As Row_一覧定義表題, lst一覧定義履歴 As List(Of Row_一覧定義履歴), _
        lst一覧定義詳細 As List(Of Row_一覧定義詳細))

        Me._分類１ = 分類１
        Me._分類２ = 分類２
        Me._分類３ = 分類３
        Me._備考 = 備考
        Me._備考_社内 = 備考_社内
        Me._検索方法 = 検索方法
        Me._一覧定義名 = 一覧定義名
        Me._一覧定義表題 = 一覧定義表題
        Me._一覧定義履歴 = 一覧定義履歴
        Me._一覧定義詳細 = 一覧定義詳細
        Me._更新 = 更新

        ' The lists are stored by reference, so later Add or Remove calls made through the
        ' caller's variables show up in this row too.
        Me._rec一覧定義表題 = rec一覧定義表題
        Me._lst一覧定義履歴 = lst一覧定義履歴
        Me._lst一覧定義詳細 = lst一覧定義詳細
    End Sub

    ''' <summary>
    ''' Leaves every string, the title record and both lists as Nothing, so callers must assign the
    ''' lists before adding to them.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Property 分類１() As String
        Get
            Return _分類１
        End Get
        Set(ByVal value As String)
            _分類１ = value
        End Set
    End Property
    Private _分類１ As String

    Public Property 分類２() As String
        Get
            Return _分類２
        End Get
        Set(ByVal value As String)
            _分類２ = value
        End Set
    End Property
    Private _分類２ As String

    Public Property 分類３() As String
        Get
            Return _分類３
        End Get
        Set(ByVal value As String)
            _分類３ = value
        End Set
    End Property
    Private _分類３ As String

    Public Property 備考() As String
        Get
            Return _備考
        End Get
        Set(ByVal value As String)
            _備考 = value
        End Set
    End Property
    Private _備考 As String

    Public Property 備考_社内() As String
        Get
            Return _備考_社内
        End Get
        Set(ByVal value As String)
            _備考_社内 = value
        End Set
    End Property
    Private _備考_社内 As String

    Public Property 検索方法() As String
        Get
            Return _検索方法
        End Get
        Set(ByVal value As String)
            _検索方法 = value
        End Set
    End Property
    Private _検索方法 As String

    Public Property 一覧定義名() As String
        Get
            Return _一覧定義名
        End Get
        Set(ByVal value As String)
            _一覧定義名 = value
        End Set
    End Property
    Private _一覧定義名 As String

    Public Property 一覧定義表題() As String
        Get
            Return _一覧定義表題
        End Get
        Set(ByVal value As String)
            _一覧定義表題 = value
        End Set
    End Property
    Private _一覧定義表題 As String

    Public Property 一覧定義履歴() As String
        Get
            Return _一覧定義履歴
        End Get
        Set(ByVal value As String)
            _一覧定義履歴 = value
        End Set
    End Property
    Private _一覧定義履歴 As String

    Public Property 一覧定義詳細() As String
        Get
            Return _一覧定義詳細
        End Get
        Set(ByVal value As String)
            _一覧定義詳細 = value
        End Set
    End Property
    Private _一覧定義詳細 As String

    Public Property 更新() As String
        Get
            Return _更新
        End Get
        Set(ByVal value As String)
            _更新 = value
        End Set
    End Property
    Private _更新 As String

    ''' <summary>
    ''' Its fields share names with the flat 分類１ to 検索方法 properties above, but setting either side
    ''' leaves the other unchanged.
    ''' </summary>
    Public Property rec一覧定義表題() As Row_一覧定義表題
        Get
            Return _rec一覧定義表題
        End Get
        Set(ByVal value As Row_一覧定義表題)
            _rec一覧定義表題 = value
        End Set
    End Property
    Private _rec一覧定義表題 As Row_一覧定義表題

    Public Property lst一覧定義履歴() As List(Of Row_一覧定義履歴)
        Get
            Return _lst一覧定義履歴
        End Get
        Set(ByVal value As List(Of Row_一覧定義履歴))
            _lst一覧定義履歴 = value
        End Set
    End Property
    Private _lst一覧定義履歴 As List(Of Row_一覧定義履歴)

    Public Property lst一覧定義詳細() As List(Of Row_一覧定義詳細)
        Get
            Return _lst一覧定義詳細
        End Get
        Set(ByVal value As List(Of Row_一覧定義詳細))
            _lst一覧定義詳細 = value
        End Set
    End Property
    Private _lst一覧定義詳細 As List(Of Row_一覧定義詳細)


    ''' <summary>
    ''' Can be raised only from inside this class, and the sender is always this row.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Derived classes call this with a property name, which bindings compare against their bound
    ''' path. By common binding convention, Nothing or an empty name means that all properties
    ''' changed.
    ''' </summary>
    Protected Sub OnPropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
