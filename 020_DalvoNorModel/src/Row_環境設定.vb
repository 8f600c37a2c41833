' Settings record that raises PropertyChanged when its properties are assigned, so bound views or
' other listeners can refresh. Each setter stores the value first and then calls OnPropertyChanged
' with the property's name. The seven properties from 出力会社名 through 設計書基本情報読込を表示しない notify on
' every assignment, even when the value is unchanged. The seven from 設計書自動読込初期フォルダ onward compare
' first and return silently when the value is the same.
Imports System.ComponentModel

Public Class Row_環境設定
    Implements INotifyPropertyChanged
#Region "Publicプロパティー定義"
    ''' <summary>
    ''' Handlers run synchronously inside the setter, after the field has been updated. A handler
    ''' that reads the property therefore already sees the new value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "Protectedプロパティー定義"
    ''' <summary>
    ''' These six fields are Protected, so a derived class can assign them directly. A direct
    ''' assignment bypasses the setter, so no PropertyChanged is raised and listeners are not told
    ''' about the change.
    ''' </summary>
    Protected _設計書自動読込標準置換しない As Boolean
    Protected _設計書自動読込設定 As String
    Protected _リンク機能有効 As Boolean
    Protected _特別単価表リンク機能有効 As Boolean
    Protected _特殊基礎単価リンク機能有効 As Boolean
    Protected _標準単価表リンク機能有効 As Boolean
#End Region
#Region "Publicプロパティー定義"
    Public Property 出力会社名 As String
        Get
            Return _出力会社名
        End Get
        Set(value As String)
            _出力会社名 = value
            ' This event is raised even when the same text is assigned again, so listeners may
            ' refresh without any real change.
            OnPropertyChanged("出力会社名")
        End Set
    End Property
    Private _出力会社名 As String
    Public Property 出力住所 As String
        Get
            Return _出力住所
        End Get
        Set(value As String)
            _出力住所 = value
            OnPropertyChanged("出力住所")
        End Set
    End Property
    Private _出力住所 As String
    Public Property 出力氏名 As String
        Get
            Return _出力氏名
        End Get
        Set(value As String)
            _出力氏名 = value
            OnPropertyChanged("出力氏名")
        End Set
    End Property
    Private _出力氏名 As String
    Public Property 出力TEL As String
        Get
            Return _出力TEL
        End Get
        Set(value As String)
            _出力TEL = value
            OnPropertyChanged("出力TEL")
        End Set
    End Property
    Private _出力TEL As String
    Public Property 出力FAX As String
        Get
            Return _出力FAX
        End Get
        Set(value As String)
            _出力FAX = value
            OnPropertyChanged("出力FAX")
        End Set
    End Property
    Private _出力FAX As String
    Public Property 出力回答者氏名 As String
        Get
            Return _出力回答者氏名
        End Get
        Set(value As String)
            _出力回答者氏名 = value
            OnPropertyChanged("出力回答者氏名")
        End Set
    End Property
    Private _出力回答者氏名 As String
    Public Property 設計書基本情報読込を表示しない As Boolean
        Get
            Return _設計書基本情報読込を表示しない
        End Get
        Set(value As Boolean)
            _設計書基本情報読込を表示しない = value
            ' No equality check happens here, unlike the setters below: assigning True twice
            ' raises two events.
            OnPropertyChanged("設計書基本情報読込を表示しない")
        End Set
    End Property
    Private _設計書基本情報読込を表示しない As Boolean
    Public Property 設計書自動読込初期フォルダ As String
        Get
            Return _設計書自動読込初期フォルダ
        End Get
        Set(value As String)
            ' Returning early on an equal value avoids a redundant event. It also keeps a listener
            ' that writes the same value back from triggering an endless chain of notifications.
            If _設計書自動読込初期フォルダ = value Then
                Exit Property
            End If
            _設計書自動読込初期フォルダ = value
            OnPropertyChanged("設計書自動読込初期フォルダ")
        End Set
    End Property
    Private _設計書自動読込初期フォルダ As String
    Public Property 設計書自動読込標準置換しない As Boolean
        Get
            Return _設計書自動読込標準置換しない
        End Get
        Set(value As Boolean)
            If _設計書自動読込標準置換しない = value Then
                Exit Property
            End If
            _設計書自動読込標準置換しない = value
            OnPropertyChanged("設計書自動読込標準置換しない")
        End Set
    End Property


    Public Property 設計書自動読込設定 As String
        Get
            Return _設計書自動読込設定
        End Get
        Set(value As String)
            If _設計書自動読込設定 = value Then
                Exit Property
            End If
            _設計書自動読込設定 = value
            OnPropertyChanged("設計書自動読込設定")
        End Set
    End Property


    Public Property リンク機能有効 As Boolean
        Get
            Return _リンク機能有効
        End Get
        Set(value As Boolean)
            ' All four link flags use the same compare-then-notify pattern. Toggling False to True
            ' raises one event, and a repeated True raises none.
            If _リンク機能有効 = value Then
                Exit Property
            End If
            _リンク機能有効 = value
            OnPropertyChanged("リンク機能有効")
        End Set
    End Property
    Public Property 特別単価表リンク機能有効 As Boolean
        Get
            Return _特別単価表リンク機能有効
        End Get
        Set(value As Boolean)
            If _特別単価表リンク機能有効 = value Then
                Exit Property
            End If
            _特別単価表リンク機能有効 = value
            OnPropertyChanged("特別単価表リンク機能有効")
        End Set
    End Property
    Public Property 特殊基礎単価リンク機能有効 As Boolean
        Get
            Return _特殊基礎単価リンク機能有効
        End Get
        Set(value As Boolean)
            If _特殊基礎単価リンク機能有効 = value Then
                Exit Property
            End If
            _特殊基礎単価リンク機能有効 = value
            OnPropertyChanged("特殊基礎単価リンク機能有効")
        End Set
    End Property
    Public Property 標準単価表リンク機能有効 As Boolean
        Get
            Return _標準単価表リンク機能有効
        End Get
        Set(value As Boolean)
            If _標準単価表リンク機能有効 = value Then
                Exit Property
            End If
            _標準単価表リンク機能有効 = value
            OnPropertyChanged("標準単価表リンク機能有効")
        End Set
    End Property
#End Region
    ''' <summary>
    ''' The name passed in must match the property name exactly, because listeners match on that
    ''' text. A misspelled name still raises the event, but no binding reacts to it, and nothing
    ''' here checks the name.
    ''' </summary>
    Protected Sub OnPropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
