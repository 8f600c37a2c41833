' Data row for one calculation-setting record. Its auto-properties hold identifiers, hierarchy and
' classification keys, names, values, conditions and remarks. It implements INotifyPropertyChanged
' through OnPropertyChanged, which forwards the given name to PropertyChanged.
Imports System.ComponentModel


''' <summary>
''' 「計算設定」１レコードの行クラスです
''' </summary>
Public Class Row_KeisanSettei_
    Implements INotifyPropertyChanged

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is subscribed. The name passed in is reported as
    ''' given, without being checked.
    ''' </summary>
    Protected Sub OnPropertyChanged(PropertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(PropertyName))
    End Sub

    Public Sub New()
    End Sub

    Public Property ID As Integer
    Public Property HyoujyunUser As String
    Public Property Name As String
    Public Property Rule As String
    Public Property Comments As String
    Public Property 計算設定ID As Integer
    Public Property 設計書No As Integer
    Public Property 積算No As Integer
    Public Property 階層ID As Integer
    Public Property 区分 As String
    Public Property 親区分 As String
    Public Property 集計区分 As String
    Public Property 設定区分 As String
    Public Property 名称 As String
    Public Property 名称_表示用 As String
    Public Property プロパティNo As Integer()
    Public Property 設定値 As String
    Public Property 条件式 As String
    Public Property データ型 As String
    Public Property 管理区分 As String
    Public Property 備考 As String
    Public Property 社内備考 As String

End Class
