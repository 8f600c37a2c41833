''' <summary>
''' プログラム区分
''' </summary>
Public Enum ProgramKubun
    ピラミッド = 3
    ''' <summary>
    ''' These values are not consecutive. A member added without a value takes the previous one
    ''' plus one, so one added after 土木マスター10 would get 18 and clash with ピラミッドⅢ.
    ''' </summary>
    CORE = 6
    ピラミッドNeo = 9
    IPHⅡ = 10
    建築マスター = 14
    ピラミッドⅡ = 15
    土木マスター10 = 17
    ピラミッドⅢ = 18
    土木マスター11 = 19
End Enum

''' <summary>
''' 端数処理設定項目名
''' 「組込みキー_処理桁」などの"_"で分割した2番目の値で区別する
''' </summary>
Public Enum 端数処理設定項目名
    端数処理方法
    端数処理丸め桁
    端数処理有効桁
    端数処理強制チェック
    端数処理桁自動位下げ
    ''' <summary>
    ''' Values follow declaration order from 0 to 5, so inserting a member before N階層 changes
    ''' the number of every later one.
    ''' </summary>
    N階層
End Enum


''' <summary>
''' 処理継続モードを表します。
''' 処理中断_処理続行      : 1 処理が中断され、処理続行
''' 処理中断_処理中止      : 2 処理が中断され、処理中止
''' 処理中断_中止処理無効  : 0 処理中断で処理が中止した場合付加する文章は無効にする
''' </summary>
''' <remarks></remarks>
Public Enum 処理継続モード As Integer
    処理中断_処理中止 = 2
    処理中断_処理続行 = 1
    処理中断_中止処理無効 = 0
    データ作製_作成済 = 1
    データ作成_未作製 = 0
End Enum

''' <summary>
''' Row_SetteiBaseのプロパティ_編集モード成分の値を表します
''' </summary>
Public Enum Row_SetteiBase_編集モード
    ''' <summary>
    ''' 社内OK & ユーザーOK & ピラミッドOK : 0
    ''' </summary>
    社内OK_ユーザーOK_ピラミッドOK = 0
    ''' <summary>
    ''' 社内OK : 1
    ''' </summary>
    社内OK = 1
    ''' <summary>
    ''' ユーザーOK : 2
    ''' </summary>
    ユーザーOK = 2
    ''' <summary>
    ''' ピラミッドOK : 4
    ''' </summary>
    ピラミッドOK = 4
    ''' <summary>
    ''' 社内OFF & ユーザーOFF & ピラミッドOFF : 8
    ''' </summary>
    社内OFF_ユーザーOFF_ピラミッドOFF = 8
    ' Members of another version that 022 names
    全員編集可 = 社内OK_ユーザーOK_ピラミッドOK
    仮数入力 = 16
    実行プログラム区分参照0013 = 32
End Enum

''' <summary>
''' Row_SetteiBaseのプロパティ_表示モード成分の値を表します
''' </summary>
Public Enum Row_SetteiBase_表示モード
    ''' <summary>
    ''' 全部表示 : 0
    ''' </summary>
    全表示 = 0
    ''' <summary>
    ''' 社内モードのみ表示 : 1
    ''' </summary>
    社内モードのみ = 1
    ''' <summary>
    ''' ユーザーモードのみ表示 : 2
    ''' </summary>
    ユーザーモードのみ = 2
    ''' <summary>
    ''' ピラミッド非表示 : 4
    ''' </summary>
    ピラミッド非表示 = 4
    ''' <summary>
    ''' ピラミッドのみ : 8
    ''' </summary>
    ピラミッドのみ = 8
    ''' <summary>
    ''' 社内モードとピラミッド表示 : 9(8+1)
    ''' </summary>
    社内モードとピラミッド表示 = 9
    ''' <summary>
    ''' Row_SetteiBase.表示モードが1
    ''' </summary>
    社内 = 1
    ''' <summary>
    ''' Row_SetteiBase.表示モードが4
    ''' </summary>
    社内_ユーザー = 4
    ''' <summary>
    ''' Row_SetteiBase.表示モードが0
    ''' </summary>
    社内_ユーザー_ピラミッド = 0
    ''' <summary>
    ''' Row_SetteiBase.表示モードが9
    ''' </summary>
    社内_ピラミッド = 9
    ' Members of another version that 022 names (values: aliases where the meaning is the same, new bits above 8 otherwise)
    全て = 全表示
    誰でも = 全表示
    なし_0 = 全表示
    表示 = 全表示
    標準表示 = 全表示
    [非表示] = 16
    リストに表示しない = 32
    高度な設定表示 = 64
    標準非表示 = 128
    未使用 = 256
    リストから書き込みのみOK = 512
    設計初心者以上 = 1024
    自動積算権限時表示 = 2048
    [_システム] = 4096
    [_標準] = 8192
    [_表示分離] = 16384
    いつでも書き込み可能 = 32768
    四国 = 65536
    基本設定 = 131072
    実行プログラム区分積算専用 = 262144
    実行プログラム区分積算俯瞰用 = 524288
End Enum

''' <summary>
''' Row_SetteiBaseのプロパティ_設定レベル成分の値を表します
''' </summary>
Public Enum Row_SetteiBase_設定レベル
    ''' <summary>
    ''' 全て : 0
    ''' </summary>
    全て = 0
    ''' <summary>
    ''' システムのみ : 1
    ''' </summary>
    システム = 1
    ''' <summary>
    ''' 設計書のみ : 2
    ''' </summary>
    設計書 = 2
    ''' <summary>
    ''' 明細のみ : 4
    ''' </summary>
    明細 = 4
    ''' <summary>
    ''' 発注者のみ : 8
    ''' </summary>
    発注者 = 8
    ''' <summary>
    ''' 経費区分 : 16
    ''' </summary>
    経費区分 = 16

    ''' <summary>
    ''' システム設定&設計書設定 : 3
    ''' </summary>
    システム_設計書 = 3

    ''' <summary>
    ''' 設計書設定&明細設定 : 6
    ''' </summary>
    設計書_明細 = 6

    ''' <summary>
    ''' システム設定&設計書設定&明細設定 : 0
    ''' </summary>
    システム_設計書_明細 = 0

    ''' <summary>
    ''' システム設定&発注者設定&設計書設定&明細設定 : 15
    ''' </summary>
    システム_発注者_設計書_明細 = 15

    ''' <summary>
    ''' システム設定&発注者設定&設計書設定 : 11
    ''' </summary>
    システム_発注者_設計書 = 11

    ''' <summary>
    ''' システム設定&発注者設定 : 9
    ''' </summary>
    システム_発注者 = 9


    ''' <summary>
    ''' 発注者設定&設計書設定 : 10
    ''' </summary>
    発注者_設計書 = 10

    ''' <summary>
    ''' 設計書に関連した項目 : 2
    ''' </summary>
    積算 = 2
    ' Members of another version that 022 names (aliases where the meaning is the same; the rest are multiples of 32, above the level bits)
    [None] = 全て
    Sistem = システム
    Hattyusha = 発注者
    Sekisan = 積算
    [_システム] = システム
    システム設定 = システム
    Debug = 32
    [_ユーザー] = 64
    [_優先順設定] = 96
    [_施工パッケージ] = 128
    スーパーユーザー設定 = 160
    トレーニング = 192
    ユーザー設定 = 224
    一般設定 = 256
    上級設定 = 288
    使い方に慣れる設定 = 320
    参謀 = 352
    川 = 384
    常時使用 = 416
    微調整 = 448
    必須 = 480
    標準非表示 = 512
    機能OFF = 544
    決定支援 = 576
    管理者設定 = 608
    設定レベル1 = 640
    設定レベル10 = 672
    設定レベル11 = 704
    設定レベル2 = 736
    設定レベル3 = 768
    調整用 = 800
    謀 = 832
    開発者設定 = 864
    [非表示] = 896
    高度な設定 = 928
End Enum

''' <summary>
''' 項目分類(タブの検索条件として使う)
''' </summary>
Public Enum EnumKomokuCategory As Integer
    基本情報
    環境設定
    追加項目
    表題
End Enum

''' <summary>
''' 項目データ型(検索条件として使う)
''' </summary>
Public Enum EnumKomokuDataType As Integer
    標準 = 0
    文字型 = 1
    日付型 = 2
    日付文字型 = 4
    数値型 = 8
End Enum

Namespace 画像PDFConv
    ''' <summary>
    ''' Members combine with Or. For example, SYMBOL is 3, ALPHABET is &amp;H18 (24) and KANJI is
    ''' &amp;H30000.
    ''' </summary>
    <Flags> _
    Public Enum 画像認識CharClass As UInteger
        SYMBOL1 = &H1
        SYMBOL2 = &H2
        SYMBOL = SYMBOL1 Or SYMBOL2
        DIGIT = &H4
        ALPHABET_L = &H8
        ALPHABET_S = &H10
        ALPHABET = ALPHABET_L Or ALPHABET_S
        HIRAGANA = &H100
        KATAKANA = &H200
        KANJI_1ST = &H10000                       '第一水準漢字
        KANJI_2ND = &H20000                       '第二水準漢字
        ''' <summary>
        ''' HasFlag(KANJI) is true only when both kanji bits are set. Test (value And KANJI)
        ''' &lt;&gt; 0 to match either level.
        ''' </summary>
        KANJI = KANJI_1ST Or KANJI_2ND
        ''' <summary>
        ''' The UI suffix is required because plain &amp;HFFFFFFFF is the Integer -1 and would not
        ''' fit a UInteger member. ENTIRE also sets the bits that no member names.
        ''' </summary>
        ENTIRE = &HFFFFFFFFUI
    End Enum
End Namespace

''' <summary>
''' 基本明細区分（積算Noの値）を表します
''' </summary>
Public Enum EnuKihonMeisaiKbn
    ''' <summary>
    ''' 直接工事費 : 0
    ''' </summary>
    直接工事費 = 0
End Enum
