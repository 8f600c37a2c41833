''' <summary>
''' Codes and constants shared by the modules. The values follow the callers: the property
''' indexes are those the R001F/R002F dialogs read and write, the action codes are the
''' DialogResult values stored in My.Settings.Q000F_Action, the menu codes are the digits of
''' the menu item names.
''' </summary>
Partial Module ModuB
    Public Const G_STR_EMP As String = ""

    '処理中メッセージ
    Public Const C_PB_FIELD_CHECK As String = "重複チェック中"
    Public Const C_PB_SCREEN_CALL As String = "画面呼出中"
    Public Const C_PB_FIELD_INIT As String = "項目初期化中"
    Public Const C_PB_FIELD_SET As String = "項目設定中"
    Public Const C_PB_SCREEN_SHOW As String = "画面表示中"
    Public Const C_PB_SCREEN_INIT As String = "画面初期化中"

    '図のプロパティ（R002F の並び）
    Public Const P_Zu_Umu As Integer = 9         '図を出力する
    Public Const P_Zu_Kind As Integer = 10       '図種類
    Public Const P_Zu_Ma As Integer = 11         '図の余白
    Public Const P_Zu_Nuri As Integer = 12       '塗りつぶし
    Public Const P_Zu_NoNuri As Integer = 13     '塗りつぶさない
    Public Const P_Zu_SenColor As Integer = 14   '線色
    Public Const P_Zu_Style As Integer = 15      'ｽﾀｲﾙ
    Public Const P_Zu_SenKind As Integer = 16    '線の種類
    Public Const P_Zu_SenSize As Integer = 17    '線太さ

    '画像のプロパティ
    Public Const P_AutoSize As Integer = 40      '図ｻｲｽﾞの自動調整をする
    Public Const P_Gazo_H As Integer = 41        '図高さ(ｾﾙ)
    Public Const P_Gazo_W As Integer = 42        '図幅(ｾﾙ)
    Public Const P_Gazo_HouHou As Integer = 43   '調整方法 0標準 1縦横比
    Public Const P_Gazo_Thu As Integer = 44      'ﾄﾘﾐﾝｸﾞ
    Public Const P_Gazo_Pos As Integer = 45      '図の出力位置 0左上 1右上 2中央 3左下 4右下
End Module

'R010F（ﾌﾟﾛﾊﾟﾃｨ一括設定）: 工程表 日付線の項目は lngFie = -2 * Cst_MstAll
Friend Module R010Fun_frm
    Public Const Cst_MstAll As Integer = 1
End Module

'書式種別（R000F の intKind = Kind_Put の値。T100New の種別ごとの値の並びと R000F の詳細設定先から）
Public Enum FormKind_Data_Kind As Short
    None = 0
    Contracts_Approval = -1
    Number_Integer = 1
    Removal_Accounting = 3
    Number_Double = 10
    Number_Money_Double = 19
    Kind_Number_Text = 2
    Formula = 100
    Date_Japanese = 101
    Date_Japanese_MD = 102
    Check_Box = 103
    Date_Japanese_YM = 104
    Date_Japanese_Y = 105
End Enum

Public Enum Rec_Kind As Integer
    seizou = -1
End Enum

'コンボ・チェックの出力（R001F の並び）
Public Enum Property_Class As Integer
    P_Form_HorizontalDirection = 7        '方向 0下向き 1右向き
    P_Form_HorizontalOffset = 8           'ｽﾃｯﾌﾟ
    P_Form_TableRotation = 18
    P_Form_CompositFieldMemberRotation = 19
End Enum

Public Enum RotationType As Integer
    ROW = 0
    COLUMN = 1
End Enum

Public Enum Property_ComboboxMemberRotationType As Integer
    DOWN_ROW = 1
End Enum

Public Enum HorizontalDirectionType As Integer
    TO_RIGHT = 0
    TO_LEFT = 1
End Enum

'イベントログの番号
Public Enum ProjectEnum As Integer
    ExceptionID = 1
    AdoRecordsetError = 2
End Enum

'テンプレート保守のモード
Public Enum MODE As Short
    MODE_EXCEED = -2
    MODE_NEW = 0
    MODE_UPD = 1
    MODE_ADDSAKI = 2
    MODE_REF = 3
End Enum

'既存データがある時の取込方法（MessageBox の Yes / No）
Public Enum Q000F_Action As Short
    DEL = 6
    ADD = 7
End Enum

'Sentinel_Get の読込先（-1 は有無の確認のみ）
Public Enum enmEncode As Integer
    Query = -1
End Enum

'メニュー名 mNNmNNNN の番号
Public Enum N100F_mn0 As Short
    m02_ = 2
End Enum

Public Enum N100F_mn1 As Short
    m0200_ = 0
End Enum

Namespace ENM
    '書類（E000F.intTool）
    Public Enum E000Tool As Short
        tlTemp = 0
        tlTemp2 = 1
    End Enum

    '表示（E000F.intDisp）
    Public Enum E000Disp As Short
        dpDoc = 0
        dpDR = 1
    End Enum
End Namespace
