' Base type for one named setting whose value is stored as a string, and raises PropertyChanged
' when that value really changes. Subclasses override 設定値, GetConverted設定値 and Set設定値 to map
' between the stored string and a typed value. It also keeps two data-version strings:
' CompareDataVersion decides whether the default's version is newer than the saved one.
' GetDataVersionSaveValue then picks which version string to write.
Option Explicit On
Imports System.ComponentModel

Public Class Row_Settei_Base : Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Protected Sub OnPropertyChanged(ByVal PropertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(PropertyName))
    End Sub

    Public Property 名称_ID As String = ""

    Public Property 名称 As String
    Protected _設定値 As String

    Public Overridable Property 設定値 As String
        Get
            Return _設定値
        End Get
        Set(value As String)
            ' A change is raised only when the value actually differs. Nothing to Nothing is
            ' silent, while Nothing to "" counts as a change. The ordinal String.Equals comparison
            ' is case-sensitive.
            Dim bln値が実際に違うかどうか As Boolean = False
            If _設定値 Is Nothing Then
                If value IsNot Nothing Then
                    bln値が実際に違うかどうか = True
                End If
            Else
                If Not String.Equals(_設定値, value) Then
                    bln値が実際に違うかどうか = True
                End If
            End If
            _設定値 = value
            If bln値が実際に違うかどうか Then
                OnPropertyChanged("設定値")
            End If
        End Set
    End Property
    Public Property 分類１ As String

    Public Property 分類２ As String
    Public Property 分類３ As String

    Public Property 表示区分 As Row_SetteiBase_表示モード

    Public Property 表示プログラム区分 As String


    Public Sub New()

    End Sub
    Public Sub New(ByVal 新名称ID As String)
        Me.New()
        Me.名称_ID = 新名称ID
    End Sub

    ''' <summary>
    ''' Hook for subclasses to turn the stored string into a typed value; the base returns the raw
    ''' string.
    ''' </summary>
    Public Overridable Function GetConverted設定値() As Object
        Return 設定値
    End Function
    ''' <summary>
    ''' Counterpart of GetConverted設定値. It goes through the 設定値 setter, so change notification still
    ''' applies.
    ''' </summary>
    Public Overridable Sub Set設定値(ByVal Value As Object)
        設定値 = Value
    End Sub

    Public Property 説明 As String

    ''' <summary>
    ''' 将来の設定値の変更をカバーする
    ''' </summary>
    Public Property DataVersion As String

    ''' <summary>
    ''' 場所によっては 初期値 = 環境設定 である
    ''' </summary>
    Public Property 初期値DataVersion As String


    Public Property 環境設定DataVersion As String
    ''' <summary>
    ''' 初期値データバージョンの方が環境設定データバージョンより大きいなら、
    ''' Data_Version には初期値を上書き保存するようにする
    ''' </summary>
    ''' <param name="bln初期値DataVersion反映">初期値DataVersionを保存して反映するなら真</param>
    Public Function GetDataVersionSaveValue(ByVal bln初期値DataVersion反映 As Boolean) As String
        Dim _saveValue As String
        If bln初期値DataVersion反映 AndAlso Not String.IsNullOrWhiteSpace(初期値DataVersion) Then
            If 初期値DataVersion Is Nothing Then
                _saveValue = ""
            Else
                _saveValue = 初期値DataVersion
            End If
            Return _saveValue
        End If
        ' Without the flag, or when the default version is blank, the current DataVersion is
        ' saved, with Nothing written as "".
        If DataVersion Is Nothing Then
            _saveValue = ""
        Else
            _saveValue = DataVersion
        End If
        Return _saveValue
    End Function


    ''' <summary>
    ''' Returns True when the default version is newer. For example, default "5" and saved "3" gives
    ''' True. A blank saved version gives True, and a blank default gives False. A non-numeric
    ''' version counts as 0, so default "5" and saved "x" gives True.
    ''' </summary>
    Public Function CompareDataVersion() As Boolean
        If String.IsNullOrWhiteSpace(初期値DataVersion) Then
            Return False
        End If

        If String.IsNullOrWhiteSpace(DataVersion) Then
            Return True
        End If

        Dim int環境設定DataVersion As Integer

        If Not Integer.TryParse(DataVersion, int環境設定DataVersion) Then
            int環境設定DataVersion = 0
        End If

        Dim int初期値DataVersion As Integer
        If Not Integer.TryParse(初期値DataVersion, int初期値DataVersion) Then
            int初期値DataVersion = 0
        End If
        Return int初期値DataVersion > int環境設定DataVersion
    End Function


End Class
