''' <summary>
''' Value structures for calculation settings. KeisanProperty pairs a design-document number and
''' detail ID with two arrays of KeisanPropertyKomoku, each a classified setting name with string
''' values.
''' </summary>
Public Structure KeisanProperty
    Public 設計書No As Integer      '値が0なら設計書単位
    Public 明細ID As Integer        '値が0なら明細ランダムイメージＩＤ
    Public 計算プロパティー() As KeisanPropertyKomoku
    Public コード付替() As KeisanPropertyKomoku
End Structure

Public Structure KeisanPropertyKomoku
    Public 設定項目分類 As String
    Public 設定項目名 As String
    Public 設定値名 As String
    Public 設定値() As String
End Structure

Public Structure KeisanCodeFormatPropertyKomoku
    Public 設定項目分類 As String
    Public 設定項目名 As String
    Public 設定値名 As String
    Public 設定値() As String
End Structure
