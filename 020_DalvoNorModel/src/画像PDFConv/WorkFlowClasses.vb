' Declares property-only data holders with no logic: a replacement-dictionary entry, a
' misrecognition record tied to a page, text line, coordinates and Excel cell, folder and
' thread-count settings, and a wrapper around a list of derived definitions. Filling, reading or
' applying these values happens elsewhere.
Imports System.ComponentModel.DataAnnotations
Imports FenleTra.Model

Namespace 画像PDFConv
  Public Class H2_誤認識辞書
    ''' <summary>
    ''' 誤認識された文字列
    ''' </summary>
    Public Property 誤認識文字列 As String
    ''' <summary>
    ''' 置換すべき文字列
    ''' </summary>
    Public Property 置換文字列 As String
    ''' <summary>
    ''' 置換する条件
    ''' </summary>
    Public Property 置換条件 As String
    ''' <summary>
    ''' 備考
    ''' </summary>
    Public Property 備考 As String

  End Class
  ''' <summary>
  ''' OCRによる文字認識時に発生した誤認識リストの一覧
  ''' </summary>
  Public Class H2_誤認識リスト
    Public Property 帳票名 As String
    Public Property 区分 As String
    Public Property PageNo As Integer
    Public Property テキストデータ行番号 As Integer
    ''' <summary>
    ''' Unlike the other string properties, レベル starts as "-" rather than Nothing, so a new record
    ''' already shows a placeholder level.
    ''' </summary>
    Public Property レベル As String = "-"
    Public Property 定義区分 As String
    ''' <summary>
    ''' Starts False, so each new record counts as unconfirmed until set.
    ''' </summary>
    Public Property 確認済 As Boolean
    Public Property 項目名 As String
    Public Property 認識文字列１ As String
    Public Property 認識文字列２ As String
    Public Property 誤認識文字列 As String
    Public Property 置換候補 As String
    Public Property 訂正文字列 As String
    Public Property 領域属性 As String
    Public Property 採用文字列 As String
    Public Property 座標 As H2_座標Class
    Public Property ExcelSheetNo As Integer
    Public Property Excel_row As Integer
    Public Property Excel_col As Integer
    Public Property 行情報 As String

  End Class
  ''' <summary>
  ''' システム設定
  ''' </summary>
  Public Class H2_システム設定Class
    Public Property 実行スレッド数 As Integer
    Public Property ワークフォルダ As String
    Public Property 定義の保存フォルダ As String
    Public Property PDFフォルダー As String
    Public Property イメージフォルダ As String
    Public Property テキストフォルダ As String
    Public Property エクセルフォルダ As String
    ''' <summary>
    ''' 帳票定義の座標の取得方法。"個別設定(見積書)"・"個別設定(内訳書)" の時、その画像の帳票定義だけを使う（既定は空）
    ''' </summary>
    Public Property 座標取得 As String

  End Class
  Public Class H2_全派生定義Class
    ''' <summary>
    ''' There is no initializer, so the list is Nothing until assigned, and items can only be added
    ''' after it is set.
    ''' </summary>
    Public Property lst派生定義 As List(Of H2_派生定義Class)

  End Class
End Namespace
