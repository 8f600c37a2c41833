' Declares the value-type records this module's code uses to carry data: a technical-document
' entry with its template and option codes, dialog and grid settings, control layout and font
' settings, and table, record and field locators. Each structure holds fields only, with no
' methods or constructors, so every field starts at its type's default. Assigning one structure to
' another copies its fields, but array fields are references, so both copies share the same array.
Imports System.Data.OleDb
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Excel = Microsoft.Office.Interop.Excel
Partial Module ModuB
    '技術資料
    Public Structure ProTec
        ''' <summary>
        ''' Every array field in this structure starts as Nothing, so it must be sized with ReDim or
        ''' assigned before indexing. An entry with no templates or options leaves Usr_Tmp or
        ''' Usr_Opt as Nothing rather than as an empty array.
        ''' </summary>
        Dim Usr_Key As Integer          '登録番号
        ''' <summary>
        ''' Codes and names are stored as raw Byte arrays, not strings, so comparing or displaying
        ''' them needs an explicit encoding conversion.
        ''' </summary>
        Dim Usr_Cod() As Byte           'コード
        Dim Usr_Nam() As Byte           '名称
        Dim Usr_Ken() As Byte           '顧客名
        Dim Usr_Ver() As Byte           'バージョン
        Dim Usr_Kub() As Byte           '機器区分
        Dim Usr_Pro() As Byte           '生産区分
        Dim Usr_Syu() As Byte           '機種
        ''' <summary>
        ''' Templates and options are arrays of single-field structures, so one entry can hold a
        ''' variable number of each.
        ''' </summary>
        Dim Usr_Tmp() As ProTmp         '原版
        Dim Usr_Opt() As ProOpt         'オプション
    End Structure
    '技術資料原版
    Public Structure ProTmp
        Dim Tmp_Cod() As Byte           '原版コード
    End Structure
    '技術資料オプション
    Public Structure ProOpt
        Dim Opt_Cod() As Byte           'オプションコード
    End Structure



    Public Structure CheckItem
        Dim Checked As Boolean '押されている?
        Dim Number As Short '押された順番
    End Structure

    'Barの情報受け取り受け渡し
    Public Structure Bar_Parameter
        Dim sin010 As Single   'ダイアログメインまかせ
        Dim lngRow As Integer   '未使用
        ''' <summary>
        ''' Both Date fields default to Date.MinValue when never set, so an unset range can only be
        ''' detected by comparing against that value.
        ''' </summary>
        Dim dat010 As Date     'すりあわせ開始年月
        Dim dat011 As Date     'すりあわせ終了年月
    End Structure

    'Itemの情報受け取り受け渡し
    Public Structure Item_Parameter
        Dim lngMID As Integer   'マスタFID
        Dim lngIID As Integer   'アイテムFID
        Dim bytKub As Byte      '0データベース、1ユーザアプリ.mdb
        Dim lngTbl As Integer   'テーブル番号
        Dim lngRec As Integer   'レコードID
        Dim lngFie As Integer   'フィールドID
        Dim strPro As String    'タイトル列プロパティ
    End Structure

    'Simpleの情報受け取り受け渡し
    Public Structure Simpl_Parameter
        Dim intKind As Short    '0:sheet,1:tab,2:newsheet
        Dim intPage As Short    '0:メイン,1:タブ
        Dim bytKub As Byte      '0データベース、1ユーザアプリ.mdb
        Dim lngTbl As Integer   'テーブル番号
        Dim lngRec As Integer   'レコードID
        Dim lngFie As Integer   'フィールドID
    End Structure

    'TmpItemの情報受け渡し
    Public Structure TmpItem_Parameter
        Dim intInd As Short         'インデックス
        Dim intTab As Short         'タブ
        Dim strTxt As String        'テキスト
        Dim sinDsp As Single
        Dim lngTop As Integer
        Dim lngLeft As Integer
        Dim lngHeight As Integer
        Dim lngWidth As Integer
        Dim X As Integer
        Dim Y As Integer
    End Structure
    Public Structure Pro_Option_Parameter
        ''' <summary>
        ''' A plain Integer, so an unset value reads as 0, unlike Property_Parameter.lngDat, which
        ''' is nullable.
        ''' </summary>
        Dim lngDat As Integer
    End Structure
    Public Structure Pro_Temp_Parameter
        Dim lngDat As Integer
    End Structure
    Public Structure Control_Setting
        Dim strTxt As String      '項目名
        Dim intKih As Integer
        Dim bytKub As Byte      '0データベース、1ユーザアプリ.mdb
        ''' <summary>
        ''' Table, record and field are Long here, while the other structures use Integer. Copying a
        ''' value outside the Integer range into those fields raises an OverflowException.
        ''' </summary>
        Dim lngTbl As Long
        Dim lngRec As Long
        Dim lngFie As Long
        Dim intPag As Integer
        Dim intKub As Integer     '0通常テキスト 1リンク
        ''' <summary>
        ''' Bold and italic are kept as two separate FontStyle values, so a font that needs both
        ''' must combine them with Or.
        ''' </summary>
        Dim intBol As FontStyle
        Dim intIta As FontStyle
        Dim strNam As String 'フォント名
        Dim intSiz As Integer     'フォントサイズ
        Dim lngLef As Long        '左端
        Dim lngTop As Long        '上端
        Dim lngWid As Long
        Dim lngHei As Long
        Dim strCon As String
        Dim strPro As String
        Dim strGet As String
        Dim strPut As String
        Dim strSet As String
    End Structure
    '表示対象とする製品のオプションかどうか調べるプロパティ保存用
    Public Structure AllPro_Parameter
        ''' <summary>
        ''' The array starts as Nothing. Once sized, its length is the number of stored properties.
        ''' </summary>
        Dim AllPro() As Property_Parameter
    End Structure
    'サンプルのプロパティのみを対象とする(Shとは何も関係なし)
    Public Structure SheetColumn_Parameter
        Dim Column() As Property_Parameter
    End Structure
    Public Structure SheetRow_Parameter
        Dim Row() As Property_Parameter
    End Structure
    'サンプル⇒シート情報
    Public Structure Grid_Parameter
        ''' <summary>
        ''' Each grid column keeps its own locator and text fields, so the column order follows the
        ''' array index.
        ''' </summary>
        Dim Column() As GridColumn_Parameter
    End Structure
    'マスタのフィールド＄フィールドノームのプロパティのみを対象とする(すでに定義されてる)
    Public Structure GridColumn_Parameter
        Dim bytKub As Byte      '0データベース、1ユーザアプリ.mdb
        Dim lngTbl As Integer   'テーブル番号
        Dim lngRec As Integer   'レコードID
        Dim lngFie As Integer   'フィールドID
        Dim strTxt As String    'フィールド名
        Dim strCon As String
        Dim strPro As String
        Dim strGet As String
        Dim strPut As String
        Dim strSet As String
    End Structure
    'プロパティのみを対象とする
    Public Structure Property_Parameter
        ''' <summary>
        ''' Nullable, so HasValue tells a missing value apart from a stored 0.
        ''' </summary>
        Dim lngDat As Integer?
    End Structure
    '「コンボ」
    Public Structure Combo_Parameter
        Dim bytKub As Byte      '0データベース、1ユーザアプリ.mdb
        Dim lngTbl As Integer   'テーブル番号
        Dim lngRec As Integer   'レコードID
        Dim tin010 As Byte      '1なら閲覧のように選択できないリストコンボ２なら挽回のように選択後変更できた。
        Dim int010 As Integer
        Dim int011 As Integer
    End Structure
    Public Structure TabPage_Parameter
        '自動
        Dim intTool As Short    'ツールバー選択状態
        Dim lngUID As Integer   'シート選択状態
        '手動
        Dim lngMID As Integer   'マスタFID
        Dim intSheet As Short   'シメリーか
        Dim strFile As String   'ファイル名
        '表裏
        Dim intEnd As Short     'タブの数
        Dim lngVer As Integer   '縦行数
        Dim lngHor As Integer   '横列数
    End Structure
    Public Structure Control_Parameter
        Dim intTool As Short    'ツールバー選択状態
        '手動
        Dim lngUID As Integer   'シート選択状態
        Dim lngMID As Integer   'マスタFID
        'データベースから取り出しテンプレートに組み込み
        '手動
        Dim intTab As Short     'タブ
        '自動
        Dim bytKub As Byte      '0データベース、1ユーザアプリ.mdb
        Dim lngTbl As Integer   'テーブル番号
        Dim lngRec As Integer   'レコードID
        Dim lngFie As Integer   'フィールドID
        Dim strTxt As String
        Dim strCon As String
        Dim strPro As String
        Dim strGet As String
        Dim strPut As String
        Dim strSet As String
    End Structure
    Public Structure Load_Parameter
        Dim bytKub As Byte      '0データベース、1ユーザアプリ.mdb
        Dim lngTbl As Integer   'データを取り出すテーブル番号
        Dim lngRec As Integer   'データを取り出すレコードID
        Dim lngFie As Integer   'データを取り出すフィールドID
    End Structure
    Public Structure Link_Parameter
        Dim lngRop As Integer
        Dim lngRow As Integer
        Dim dat010 As Date     'すりあわせ開始年月
        Dim dat011 As Date     'すりあわせ終了年月
    End Structure
End Module
