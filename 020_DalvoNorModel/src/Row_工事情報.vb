' Bindable row describing one 工事情報 item. Each displayable property carries a Display ShortName,
' and its setter raises PropertyChanged with that ShortName instead of the property name, so
' listeners must key on "表示", "項目名" and the like. The value setter turns Nothing into an empty
' string. The category, definition ID and pattern ID setters only store their value and raise no
' notification.
Imports System.ComponentModel

Public Class Row_工事情報
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Starts as True, so a new item counts as shown until it is set otherwise.
    ''' </summary>
    Private _工事情報_表示 As Boolean = True
    <System.ComponentModel.DataAnnotations.Display(ShortName:="表示")>
    Public Property 工事情報_表示 As Boolean
        Get
            Return Me._工事情報_表示
        End Get
        Set(ByVal Value As Boolean)
            Me._工事情報_表示 = Value

            NotifyPropertyChanged("表示")

        End Set
    End Property

    Private _工事情報_項目名 As String
    <System.ComponentModel.DataAnnotations.Display(ShortName:="項目名")>
    Public Property 工事情報_項目名() As String
        Get
            Return Me._工事情報_項目名
        End Get
        Set(ByVal Value As String)
            Me._工事情報_項目名 = Value

            NotifyPropertyChanged("項目名")

        End Set
    End Property

    Private _工事情報_項目値 As String
    <System.ComponentModel.DataAnnotations.Display(ShortName:="項目値")>
    Public Property 工事情報_項目値() As String
        Get
            Return Me._工事情報_項目値
        End Get
        Set(ByVal Value As String)

            ' Nothing becomes "", so 工事情報_項目値 never returns Nothing after any assignment; before
            ' the first assignment the field is still Nothing.
            If Value Is Nothing Then
                Me._工事情報_項目値 = ""
            Else
                ' Value is already a String, so ToString returns the same text.
                Me._工事情報_項目値 = Value.ToString
            End If

            NotifyPropertyChanged("項目値")

        End Set
    End Property

    ''' <summary>
    ''' Until assigned, this holds the enum member whose underlying value is 0.
    ''' </summary>
    Private _工事情報_DataType As EnumKomokuDataType
    <System.ComponentModel.DataAnnotations.Display(ShortName:="データ型")>
    Public Property 工事情報_DataType() As EnumKomokuDataType
        Get
            Return Me._工事情報_DataType
        End Get
        Set(ByVal Value As EnumKomokuDataType)
            Me._工事情報_DataType = Value

            NotifyPropertyChanged("データ型")

        End Set
    End Property

    Private _工事情報_座標 As String
    <System.ComponentModel.DataAnnotations.Display(ShortName:="座標文字列")>
    Public Property 工事情報_座標() As String
        Get
            Return Me._工事情報_座標
        End Get
        Set(ByVal Value As String)
            Me._工事情報_座標 = Value

            ' Raises the ShortName "座標文字列", not the property name.
            NotifyPropertyChanged("座標文字列")

        End Set
    End Property

    Private _工事情報_フィールド名 As String
    <System.ComponentModel.DataAnnotations.Display(ShortName:="フィールド名")>
    Public Property 工事情報_フィールド名() As String
        Get
            Return Me._工事情報_フィールド名
        End Get
        Set(ByVal Value As String)
            Me._工事情報_フィールド名 = Value

            NotifyPropertyChanged("フィールド名")

        End Set
    End Property


    Private _工事情報_項目分類 As EnumKomokuCategory
    <System.ComponentModel.DataAnnotations.Display(ShortName:="項目分類")>
    Public Property 工事情報_項目分類() As EnumKomokuCategory
        Get
            Return Me._工事情報_項目分類
        End Get
        Set(ByVal Value As EnumKomokuCategory)
            Me._工事情報_項目分類 = Value

        End Set
    End Property



    ''' <summary>
    ''' Unlike the properties above, this one has no Display attribute.
    ''' </summary>
    Private _工事情報_項目_定義ID As String
    Public Property 工事情報_項目_定義ID() As String
        Get
            Return Me._工事情報_項目_定義ID
        End Get
        Set(ByVal Value As String)
            Me._工事情報_項目_定義ID = Value
        End Set
    End Property

    Private _工事情報_項目_パターンID As String
    Public Property 工事情報_項目_パターンID() As String
        Get
            Return Me._工事情報_項目_パターンID
        End Get
        Set(ByVal Value As String)
            Me._工事情報_項目_パターンID = Value
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Runs the handlers synchronously on the caller's thread with this row as sender, and does
    ''' nothing when no one is subscribed.
    ''' </summary>
    Protected Sub NotifyPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
