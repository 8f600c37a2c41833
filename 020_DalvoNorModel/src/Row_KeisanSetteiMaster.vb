' Wraps one calculation-setting master row. It turns HyoujyunUser into a label and an edit
' permission, maps the string ID to an integer document number, and forwards 名称 and 備考 to Name and
' Bikou. KeisanSetteiMeisai reaches through the KeisanSettei header for its detail rows, so it is
' Nothing until a header is assigned. 備考 always raises OnPropertyChanged on set, while リンク元計算設定名
' and 表示名称 raise it only when the value actually changes.
Partial Public Class Row_KeisanSetteiMaster
    Inherits Row_Select_Base

    Private _Name As String

    Public Sub New()
    End Sub

    Public Property KeisanSettei As Row_KeisanSettei_Header

    Public ReadOnly Property KeisanSetteiMeisai As List(Of Row_KeisanSettei_Meisai)
        Get
            If KeisanSettei Is Nothing Then
                Return Nothing
            Else
                Return KeisanSettei.Row_KeisanSettei_Meisai1
            End If
        End Get
    End Property

    ''' <summary>
    ''' "0" gives 標準, "Z" gives ユーザー, and any other value gives an empty string.
    ''' </summary>
    Public ReadOnly Property 標準ユーザー区分 As String
        Get
            If HyoujyunUser = "0" Then
                Return "標準"
            ElseIf HyoujyunUser = "Z" Then
                Return "ユーザー"
            Else
                Return ""
            End If
        End Get
    End Property

    Public Property 計算設定ID As String

    ''' <summary>
    ''' Parses ID as an integer and returns 0 when it is not numeric, so "12" gives 12 and "A1"
    ''' gives 0. Setting the property writes the number back into ID as a string.
    ''' </summary>
    Public Property L000_設計書No As Integer
        Get
            Dim no As Integer
            If Not Integer.TryParse(ID, no) Then
                Return 0
            Else
                Return no
            End If
        End Get
        Set(value As Integer)
            ID = CStr(value)
        End Set
    End Property

    Public Property IsNewKeisanSetteiMaster As Boolean

    Public Property カスタマイズされている As Boolean

    Public Property Row_T030_設計書 As Row_T030_設計書

    Public Property Row_T031_設計書_積算 As Row_T031_設計書_積算

    Public Property 元L000_設計書No As Integer

    Public Property 元HyoujyunUser As String

    Public Property 名称 As String
        Get
            Return Name
        End Get
        Set(value As String)
            Name = value
        End Set
    End Property

    Public Property Is代理店data As Boolean

    ''' <summary>
    ''' Standard rows ("0") and agency data are not editable. Any other row, including "Z", is
    ''' editable.
    ''' </summary>
    Public ReadOnly Property CanUserEditable As Boolean
        Get
            If HyoujyunUser = "0" Then
                Return False
            ElseIf Is代理店data Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Public Property Can強制編集Mode As Boolean

    Public Property 備考 As String
        Get
            Return Bikou
        End Get
        Set(value As String)
            Bikou = value
            OnPropertyChanged("備考")
        End Set
    End Property

#Region "リンク元計算設定名称"

    Protected _リンク元計算設定名 As String

    Public Property リンク元計算設定名 As String
        Get
            Return _リンク元計算設定名
        End Get
        Set(value As String)
            ' VB string comparison treats Nothing and "" as equal. Switching between them
            ' therefore raises no change event.
            If _リンク元計算設定名 <> value Then
                _リンク元計算設定名 = value
                OnPropertyChanged("リンク元計算設定名")
            End If
        End Set
    End Property

#End Region

#Region "表示名称"

    Protected _表示名称 As String

    ''' <summary>
    ''' 欄外見出し
    ''' </summary>
    Public Property 表示名称 As String
        Get
            Return _表示名称
        End Get
        Set(value As String)
            If _表示名称 <> value Then
                _表示名称 = value
                OnPropertyChanged("表示名称")
            End If
        End Set
    End Property

    Public Function Has表示名称() As Boolean
        ' Null, empty or whitespace-only text counts as having no display name.
        If String.IsNullOrWhiteSpace(_表示名称) = True Then
            Return False
        End If
        Return True
    End Function

#End Region

    Public Property 経費区分_絞込キーワード As String

End Class
