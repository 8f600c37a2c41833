' Holds one row of calculation-setting detail for screen binding, with the name, classification,
' property numbers, setting value and condition kept as plain fields behind properties. Only 設定値
' and 条件式 raise PropertyChanged when they change; every other setter just stores its value. The
' read-only names are derived from 名称 by splitting at its last underscore: 端数処理設定対象名 takes the
' part before it and 端数処理項目名 takes the part after it. The Get設定値 functions parse the stored
' string, each with its own fallback for text that does not parse.
Option Strict On

''' <summary>
''' 計算設定詳細の１行データを扱うクラスです。
''' 画面等のバインド用にINotifyPropertyChangedイベントを実装してあります。
''' </summary>
''' <remarks></remarks>
Public Class Row_KeisanSettei_Meisai
    Implements System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' グループIDを表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _名称_ID As String

    ''' <summary>
    ''' 区分を表します。
    ''' 0:設計書レベル
    ''' 1:設計書明細レベル
    ''' </summary>
    ''' <remarks></remarks>
    Private _区分 As String

    ''' <summary>
    ''' 親区分を表します。
    ''' 0:設計書レベル
    ''' 1:設計書明細レベル
    ''' </summary>
    ''' <remarks></remarks>
    Private _親区分 As String

    ''' <summary>
    ''' 集計区分名を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _集計区分 As String

    ''' <summary>
    ''' 設定区分名を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _設定区分 As String

    ''' <summary>
    ''' 名称を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _名称 As String

    ''' <summary>
    ''' 名称(表示用)を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _名称_表示用 As String

    ''' <summary>
    ''' プロパティNo.を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _プロパティNo() As Integer

    ''' <summary>
    ''' 設定値を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _設定値 As String

    ''' <summary>
    ''' 条件式を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _条件式 As String

    ''' <summary>
    ''' データ型を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _データ型 As String

    ''' <summary>
    ''' 分類１を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _分類１ As String

    ''' <summary>
    ''' 分類２を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _分類２ As String

    ''' <summary>
    ''' 分類３を表します。
    ''' </summary>
    ''' <remarks></remarks>
    Private _分類３ As String

    ''' <summary>
    ''' INotifyPropertyChanged.PropertyChangedの実装に使用するイベントです。
    ''' </summary>
    ''' <remarks></remarks>
    Public Event PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' プロパティ変更イベント情報の通知を行います。
    ''' INotifyPropertyChanged.PropertyChanged を実装しているのでない場合は、この通知は自動的に行われないため、手動で行う必要があります。
    ''' </summary>
    ''' <param name="PropertyName"></param>
    ''' <remarks></remarks>
    Protected Sub OnPropertyChanged(ByVal PropertyName As String)
        ' RaiseEvent does nothing when no handler is attached. PropertyName must equal the
        ' property's own name, or bound controls will not refresh that property.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(PropertyName))
    End Sub

    ''' <summary>
    ''' グループIDを取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 名称_ID() As String
        Get
            Return _名称_ID
        End Get
        Set(ByVal Value As String)
            ' This setter, like those of 区分, 親区分, 集計区分, 設定区分, 名称, 名称_表示用, プロパティNo, データ型 and the 分類
            ' properties, raises no PropertyChanged, so a bound screen will not show later changes
            ' to these values.
            _名称_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' 区分を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 区分() As String
        Get
            Return _区分
        End Get
        Set(ByVal Value As String)
            _区分 = Value
        End Set
    End Property

    ''' <summary>
    ''' 親区分を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 親区分() As String
        Get
            Return _親区分
        End Get
        Set(ByVal Value As String)
            _親区分 = Value
        End Set
    End Property

    ''' <summary>
    ''' 集計区分を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 集計区分() As String
        Get
            Return _集計区分
        End Get
        Set(ByVal Value As String)
            _集計区分 = Value
        End Set
    End Property

    ''' <summary>
    ''' 設定区分を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 設定区分() As String
        Get
            Return _設定区分
        End Get
        Set(ByVal Value As String)
            _設定区分 = Value
        End Set
    End Property

    ''' <summary>
    ''' 名称を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 名称() As String
        Get
            Return _名称
        End Get
        Set(ByVal Value As String)
            _名称 = Value
        End Set
    End Property

    ''' <summary>
    ''' 名称(表示用)を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 名称_表示用() As String
        Get
            Return _名称_表示用
        End Get
        Set(ByVal Value As String)
            _名称_表示用 = Value
        End Set
    End Property

    ''' <summary>
    ''' プロパティNo.を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property プロパティNo() As Integer()
        Get
            ' The getter returns the stored array itself, so a caller that edits its elements
            ' changes this row's data directly.
            Return _プロパティNo
        End Get
        Set(ByVal Value As Integer())
            _プロパティNo = Value
        End Set
    End Property

    ''' <summary>
    ''' 設定値を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 設定値() As String
        Get
            Return _設定値
        End Get
        Set(ByVal Value As String)
            ' The choice "設定しない" is stored as an empty string, and the notification fires even
            ' when the value was already empty. Setting "設定しない" and then reading 設定値 gives "".
            If Value = "設定しない" Then
                Value = ""
                _設定値 = Value
                Me.OnPropertyChanged("設定値")
                Return
            End If

            ' VB string comparison treats Nothing and "" as equal, so changing Nothing to ""
            ' neither stores the value nor raises the event.
            If _設定値 <> Value Then
                _設定値 = Value
                Me.OnPropertyChanged("設定値")
            End If
        End Set
    End Property

    ''' <summary>
    ''' 条件式を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 条件式() As String
        Get
            Return _条件式
        End Get
        Set(ByVal Value As String)
            ' Same rule as 設定値: Nothing and "" count as equal, so switching between them is
            ' ignored and raises no event.
            If _条件式 <> Value Then
                _条件式 = Value
                Me.OnPropertyChanged("条件式")
            End If
        End Set
    End Property

    ''' <summary>
    ''' データ型を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property データ型() As String
        Get
            Return _データ型
        End Get
        Set(ByVal Value As String)
            _データ型 = Value
        End Set
    End Property

    ''' <summary>
    ''' 分類１を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 分類１() As String
        Get
            Return _分類１
        End Get
        Set(ByVal Value As String)
            _分類１ = Value
        End Set
    End Property

    ''' <summary>
    ''' 分類２を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 分類２() As String
        Get
            Return _分類２
        End Get
        Set(ByVal Value As String)
            _分類２ = Value
        End Set
    End Property

    ''' <summary>
    ''' 分類３を取得、または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property 分類３() As String
        Get
            Return _分類３
        End Get
        Set(ByVal Value As String)
            _分類３ = Value
        End Set
    End Property

    ''' <summary>
    ''' 端数処理項目名を取得します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property 端数処理項目名() As String
        Get
            ' An empty or Nothing 名称 gives "" before any 設定区分 branch is checked.
            If String.IsNullOrEmpty(Me.名称) Then
                Return ""
            Else
                ' 端数処理その他 returns the whole name, and 基礎単価端数処理 returns 名称_表示用 even if it is empty.
                ' 明細種類別端数処理 prefers a non-blank display name. Any other kind returns "" when 名称
                ' has no underscore.
                If Me.設定区分 IsNot Nothing AndAlso Me.設定区分 = "端数処理その他" Then
                    '「処理の順序１」など
                    Return Me.名称
                ElseIf Me.設定区分 IsNot Nothing AndAlso Me.設定区分 = "基礎単価端数処理" Then
                    Return Me.名称_表示用
                ElseIf Me.設定区分 IsNot Nothing AndAlso Me.設定区分 = "明細種類別端数処理" Then
                    ' When 名称_表示用 is blank, control falls through to the last-segment rule below.
                    ' If 名称 has no underscore, LastIndexOf gives -1, the start index becomes 0,
                    ' and the whole 名称 is returned.
                    If String.IsNullOrWhiteSpace(Me.名称_表示用) = False Then
                        Return Me.名称_表示用
                    End If
                ElseIf Me.名称.Contains("_") = False Then
                    Return ""
                End If
            End If
            ' The text after the last underscore is returned. For example "共通費_明細_単価" gives "単価".
            Return Me.名称.Substring(Me.名称.LastIndexOf("_") + 1)
        End Get
    End Property

    ''' <summary>
    ''' 端数処理項目名表示
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public ReadOnly Property 端数処理項目名表示() As String
        Get
            Dim s As String = Me.端数処理項目名
            ' The marker is added whenever the substring appears anywhere in 名称. For example
            ' "X_賃料_明細_単価" gives "単価（賃料）".
            If Me.名称 IsNot Nothing AndAlso Me.名称.Contains("賃料_明細_単価") Then
                s &= "（賃料）"
            End If
            Return s
        End Get
    End Property

    ''' <summary>
    ''' 端数処理設定対象名を取得します。
    ''' 例:共通費_明細_集計価格_共通仮設費_用地補償費_明細のにあるとき,共通費_明細_集計価格_共通仮設費_用地補償費を返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property 端数処理設定対象名() As String
        Get
            Dim tempString As String
            ' When 名称 is empty, the group ID 名称_ID is split instead.
            If String.IsNullOrEmpty(Me.名称) Then
                tempString = 名称_ID
            Else
                tempString = 名称
            End If
            If String.IsNullOrEmpty(tempString) Then
                Return ""
            End If
            If tempString.Contains("_") = False Then
                Return ""
            End If
            ' The text before the last underscore is returned. For example "A_B_C" gives "A_B",
            ' the counterpart of 端数処理項目名, which gives "C".
            Return tempString.Substring(0, tempString.LastIndexOf("_"))
        End Get
    End Property


    ''' <summary>
    ''' 設定値をSingle型で取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get設定値ToSingle() As Single
        Dim result As Single
        ' TryParse uses the current culture. Nothing, "" or non-numeric text all give 0, so a
        ' failed parse cannot be told apart from a stored "0".
        If Single.TryParse(Me.設定値, result) = False Then
            result = 0
        End If
        Return result
    End Function

    ''' <summary>
    ''' 設定値を10進数型で取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get設定値ToDecimal() As Decimal
        Dim result As Decimal
        ' Same fallback as the Single version: any text that cannot be parsed, including Nothing,
        ' becomes 0.
        If Decimal.TryParse(Me.設定値, result) = False Then
            result = 0
        End If
        Return result
    End Function

    ''' <summary>
    ''' 設定値を整数で取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get設定値ToInteger() As Integer
        Dim result As Integer
        ' Integer.TryParse rejects decimals and out-of-range values rather than rounding them. For
        ' example "1.5" gives 0.
        If Integer.TryParse(Me.設定値, result) = False Then
            result = 0
        End If
        Return result
    End Function

    ''' <summary>
    ''' 設定値を整数で取得します。
    ''' 文字列に値がなかったときはNothingを返します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get設定値ToNullableInteger() As [Nullable](Of Integer)
        Dim result As Integer
        ' Unlike Get設定値ToInteger, failure gives Nothing instead of 0. That covers "", Nothing,
        ' "1.5" and "3000000000", so callers can tell "not set" from zero.
        If Integer.TryParse(Me.設定値, result) = False Then
            Return Nothing
        End If
        Return result
    End Function

    ''' <summary>
    ''' 設定値をBoolean(1か0)で取得します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get設定値ToVB6Boolean() As Integer
        Dim result As Boolean
        ' Boolean.TryParse accepts only "True" or "False", ignoring case and surrounding spaces.
        ' So "true" gives 1, while "1" fails to parse and gives 0.
        If Boolean.TryParse(Me.設定値, result) = False Then
            result = False
        End If
        If result = False Then
            Return 0
        Else
            Return 1
        End If
    End Function

End Class
