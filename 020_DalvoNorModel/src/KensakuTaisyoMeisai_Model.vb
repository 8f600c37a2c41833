''' <summary>
''' Holds one row of a search-target detail list and a lighter search record.
''' KensakuTaisyoMeisai_Model keeps its string, decimal and date values in private fields behind
''' plain get/set properties. They are filled either one by one after the empty constructor or all
''' at once through the long constructor. Three read-only properties turn the stored 区分, I020 and
''' A001 into display values: a back colour name, a fixed fore colour and an icon key. The second
''' class, 検索対象, stores fewer fields as auto-properties, exposes its two dates as text and formats a
''' summary line in ToString using a value that PrmGet reads out of M900.
''' </summary>
Public Class KensakuTaisyoMeisai_Model
    ''' <summary>
    ''' Leaves every field without an initialiser at Nothing (strings) or zero/Date.MinValue.
    ''' 区分Image calls Trim on 区分, and for some values uses I020 and A001, so 区分 and I020 must be
    ''' assigned before the icon is read.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Copies each argument into its backing field in one pass. Fields that have no parameter here
    ''' keep their declared starting values: A006, A007, A008, A010 and T110_M900 stay "", 表示権限
    ''' stays True, D000 and D001 stay Date.MinValue, and 階層名 stays Nothing.
    ''' </summary>
    Public Sub New(発注者 As String, 工種 As String, 区分 As String, 名称 As String, 規格 As String, 単位 As String, 名称_org As String, 規格_org As String, 単位_org As String, 単価 As Decimal, 数量 As Decimal, 表題数量 As Decimal, 名称計算式 As String, 規格計算式 As String, 単位計算式 As String, 数量計算式 As String, 単価計算式 As String, 予備2 As String, キーワード_経費明細_最低制限価格_調整変数 As String, ユーザーID As String, 歩掛年度 As Date, 単価世代 As Date, 発注者コード As String, システムコード As String, ページ番号 As Integer, 工事名 As String, 施工場所 As String, PDFファイル名 As String, 備考 As String, 条件 As String, L000 As Integer, L001 As Integer, L002 As Integer, L003 As Integer, I020 As String, A001 As String, M900 As String, DicItiran As String, ポイント As Integer, pdfコード As String, pdf名称 As String, pdf規格 As String, pdf単位 As String, pdf条件 As String, pdf明細一覧 As String)
        _発注者 = 発注者
        _工種 = 工種
        _区分 = 区分
        _名称 = 名称
        _規格 = 規格
        _単位 = 単位
        _名称_org = 名称_org
        _規格_org = 規格_org
        _単位_org = 単位_org
        _単価 = 単価
        _数量 = 数量
        _表題数量 = 表題数量
        _名称計算式 = 名称計算式
        _規格計算式 = 規格計算式
        ' The order of the assignments does not matter, because each one writes a different field
        ' and nothing here reads another field.
        _数量計算式 = 数量計算式
        _単位計算式 = 単位計算式
        _単価計算式 = 単価計算式
        _予備2 = 予備2
        _キーワード_経費明細_最低制限価格_調整変数 = キーワード_経費明細_最低制限価格_調整変数
        _ユーザーID = ユーザーID
        _歩掛年度 = 歩掛年度
        _単価世代 = 単価世代
        _発注者コード = 発注者コード
        _システムコード = システムコード
        _ページ番号 = ページ番号
        _工事名 = 工事名
        _施工場所 = 施工場所
        _PDFファイル名 = PDFファイル名
        _備考 = 備考
        _条件 = 条件
        ' The four L values come in as Integer but are stored as text, so for example L000 = 12 is
        ' kept as "12" and read back through the String-typed L000 property.
        _L000 = CType(L000, String)
        _L001 = CType(L001, String)
        _L002 = CType(L002, String)
        _L003 = CType(L003, String)
        _I020 = I020
        _A001 = A001
        _M900 = M900
        _DicItiran = DicItiran
        _ポイント = ポイント
        _pdfコード = pdfコード
        _pdf名称 = pdf名称
        _pdf規格 = pdf規格
        _pdf単位 = pdf単位
        _pdf条件 = pdf条件
        _pdf明細一覧 = pdf明細一覧
    End Sub
    Private _発注者 As String
    Private _工種 As String
    Private _区分 As String
    Private _名称 As String
    Private _規格 As String
    ''' <summary>
    ''' Starts as "" unlike the other string fields, so 単位 reads as an empty string rather than
    ''' Nothing when the empty constructor is used and nothing assigns it.
    ''' </summary>
    Private _単位 As String = ""
    Private _名称_org As String
    Private _規格_org As String
    Private _単位_org As String
    Private _単価 As Decimal
    Private _数量 As Decimal
    Private _表題数量 As Decimal
    Private _名称計算式 As String
    Private _規格計算式 As String
    Private _数量計算式 As String
    Private _単位計算式 As String
    Private _単価計算式 As String
    Private _予備2 As String
    Private _キーワード_経費明細_最低制限価格_調整変数 As String
    Private _ユーザーID As String
    Private _歩掛年度 As Date
    Private _単価世代 As Date
    Private _発注者コード As String
    Private _システムコード As String
    Private _ページ番号 As Integer
    Private _工事名 As String
    Private _施工場所 As String
    Private _PDFファイル名 As String
    Private _備考 As String
    Private _条件 As String
    ''' <summary>
    ''' L001 and L002 start as "", while L000 and L003 further down have no initialiser and start as
    ''' Nothing.
    ''' </summary>
    Private _L001 As String = ""
    Private _L002 As String = ""
    Private _A006 As String = ""
    Private _A007 As String = ""
    Private _A008 As String = ""
    Private _A010 As String = ""
    Private _M900 As String = ""
    Private _T110_M900 As String = ""
    ''' <summary>
    ''' Starts True, and only the 表示権限 setter changes it, since the constructor has no parameter for
    ''' it.
    ''' </summary>
    Private _表示権限 As Boolean = True

    ''' <summary>
    ''' These fields are declared apart from the ones above, and of them only D000 and D001 are left
    ''' out of the constructor.
    ''' </summary>
    Private _L000 As String
    Private _L003 As String
    Private _I020 As String
    Private _A001 As String
    ''' <summary>
    ''' D000 and D001 are not constructor parameters, so they read Date.MinValue until their setters
    ''' run.
    ''' </summary>
    Private _D000 As Date
    Private _D001 As Date

    Private _DicItiran As String
    Private _ポイント As Integer
    Private _pdfコード As String
    Private _pdf名称 As String
    Private _pdf規格 As String
    Private _pdf単位 As String
    Private _pdf条件 As String
    Private _pdf明細一覧 As String
    ''' <summary>
    ''' 階層名 has no constructor parameter and stays Nothing until its setter runs.
    ''' </summary>
    Private _階層名 As String
    Public Property 発注者 As String
        Get
            Return _発注者
        End Get
        Set(value As String)
            _発注者 = value
        End Set
    End Property

    Public Property 工種 As String
        Get
            Return _工種
        End Get
        Set(value As String)
            _工種 = value
        End Set
    End Property

    Public Property 区分 As String
        Get
            Return _区分
        End Get
        Set(value As String)
            _区分 = value
        End Set
    End Property

    Public Property 名称 As String
        Get
            Return _名称
        End Get
        Set(value As String)
            _名称 = value
        End Set
    End Property

    Public Property 規格 As String
        Get
            Return _規格
        End Get
        Set(value As String)
            _規格 = value
        End Set
    End Property

    Public Property 単位 As String
        Get
            Return _単位
        End Get
        Set(value As String)
            _単位 = value
        End Set
    End Property
    ''' <summary>
    ''' The _org values are stored separately from 名称, 規格 and 単位, and no code here copies one into
    ''' the other.
    ''' </summary>
    Public Property 名称_org As String
        Get
            Return _名称_org
        End Get
        Set(value As String)
            _名称_org = value
        End Set
    End Property


    Public Property 規格_org As String
        Get
            Return _規格_org
        End Get
        Set(value As String)
            _規格_org = value
        End Set
    End Property

    Public Property 単位_org As String
        Get
            Return _単位_org
        End Get
        Set(value As String)
            _単位_org = value
        End Set
    End Property


    Public Property 単価 As Decimal
        Get
            Return _単価
        End Get
        Set(value As Decimal)
            _単価 = value
        End Set
    End Property

    Public Property 数量 As Decimal
        Get
            Return _数量
        End Get
        Set(value As Decimal)
            _数量 = value
        End Set
    End Property

    Public Property 表題数量 As Decimal
        Get
            Return _表題数量
        End Get
        Set(value As Decimal)
            _表題数量 = value
        End Set
    End Property

    Public Property 名称計算式 As String
        Get
            Return _名称計算式
        End Get
        Set(value As String)
            _名称計算式 = value
        End Set
    End Property

    Public Property 規格計算式 As String
        Get
            Return _規格計算式
        End Get
        Set(value As String)
            _規格計算式 = value
        End Set
    End Property

    Public Property 数量計算式 As String
        Get
            Return _数量計算式
        End Get
        Set(value As String)
            _数量計算式 = value
        End Set
    End Property

    Public Property 単位計算式 As String
        Get
            Return _単位計算式
        End Get
        Set(value As String)
            _単位計算式 = value
        End Set
    End Property

    Public Property 単価計算式 As String
        Get
            Return _単価計算式
        End Get
        Set(value As String)
            _単価計算式 = value
        End Set
    End Property

    Public Property 予備2 As String
        Get
            Return _予備2
        End Get
        Set(value As String)
            _予備2 = value
        End Set
    End Property

    Public Property キーワード_経費明細_最低制限価格_調整変数 As String
        Get
            Return _キーワード_経費明細_最低制限価格_調整変数
        End Get
        Set(value As String)
            _キーワード_経費明細_最低制限価格_調整変数 = value
        End Set
    End Property

    Public Property ユーザーID As String
        Get
            Return _ユーザーID
        End Get
        Set(value As String)
            _ユーザーID = value
        End Set
    End Property

    Public Property 歩掛年度 As Date
        Get
            Return _歩掛年度
        End Get
        Set(value As Date)
            _歩掛年度 = value
        End Set
    End Property

    Public Property 単価世代 As Date
        Get
            Return _単価世代
        End Get
        Set(value As Date)
            _単価世代 = value
        End Set
    End Property

    Public Property 発注者コード As String
        Get
            Return _発注者コード
        End Get
        Set(value As String)
            _発注者コード = value
        End Set
    End Property

    Public Property システムコード As String
        Get
            Return _システムコード
        End Get
        Set(value As String)
            _システムコード = value
        End Set
    End Property

    Public Property ページ番号 As Integer
        Get
            Return _ページ番号
        End Get
        Set(value As Integer)
            _ページ番号 = value
        End Set
    End Property

    Public Property 工事名 As String
        Get
            Return _工事名
        End Get
        Set(value As String)
            _工事名 = value
        End Set
    End Property

    Public Property 施工場所 As String
        Get
            Return _施工場所
        End Get
        Set(value As String)
            _施工場所 = value
        End Set
    End Property

    Public Property PDFファイル名 As String
        Get
            Return _PDFファイル名
        End Get
        Set(value As String)
            _PDFファイル名 = value
        End Set
    End Property

    Public Property 備考 As String
        Get
            Return _備考
        End Get
        Set(value As String)
            _備考 = value
        End Set
    End Property

    Public Property 条件 As String
        Get
            Return _条件
        End Get
        Set(value As String)
            _条件 = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as String even though the long constructor takes an Integer, so callers see the
    ''' converted text.
    ''' </summary>
    Public Property L000 As String
        Get
            Return _L000
        End Get
        Set(value As String)
            _L000 = value
        End Set
    End Property

    Public Property L001 As String
        Get
            Return _L001
        End Get
        Set(value As String)
            _L001 = value
        End Set
    End Property

    Public Property L002 As String
        Get
            Return _L002
        End Get
        Set(value As String)
            _L002 = value
        End Set
    End Property

    Public Property L003 As String
        Get
            Return _L003
        End Get
        Set(value As String)
            _L003 = value
        End Set
    End Property

    Public Property I020 As String
        Get
            Return _I020
        End Get
        Set(value As String)
            _I020 = value
        End Set
    End Property

    Public Property A001 As String
        Get
            Return _A001
        End Get
        Set(value As String)
            _A001 = value
        End Set
    End Property

    ''' <summary>
    ''' Read and written only through this property and the one below, with Date.MinValue as the
    ''' unset value.
    ''' </summary>
    Public Property D000 As Date
        Get
            Return _D000
        End Get
        Set(value As Date)
            _D000 = value
        End Set
    End Property

    Public Property D001 As Date
        Get
            Return _D001
        End Get
        Set(value As Date)
            _D001 = value
        End Set
    End Property

    Public Property A006 As String
        Get
            Return _A006
        End Get
        Set(value As String)
            _A006 = value
        End Set
    End Property

    Public Property A007 As String
        Get
            Return _A007
        End Get
        Set(value As String)
            _A007 = value
        End Set
    End Property

    Public Property A008 As String
        Get
            Return _A008
        End Get
        Set(value As String)
            _A008 = value
        End Set
    End Property

    Public Property A010 As String
        Get
            Return _A010
        End Get
        Set(value As String)
            _A010 = value
        End Set
    End Property

    Public Property M900 As String
        Get
            Return _M900
        End Get
        Set(value As String)
            _M900 = value
        End Set
    End Property

    Public Property T110_M900 As String
        Get
            Return _T110_M900
        End Get
        Set(value As String)
            _T110_M900 = value
        End Set
    End Property

    Public Property DicItiran As String
        Get
            Return _DicItiran
        End Get
        Set(value As String)
            _DicItiran = value
        End Set
    End Property

    Public Property ポイント As Integer
        Get
            Return _ポイント
        End Get
        Set(value As Integer)
            _ポイント = value
        End Set
    End Property

    Public Property pdfコード As String
        Get
            Return _pdfコード
        End Get
        Set(value As String)
            _pdfコード = value
        End Set
    End Property

    Public Property pdf名称 As String
        Get
            Return _pdf名称
        End Get
        Set(value As String)
            _pdf名称 = value
        End Set
    End Property

    Public Property pdf規格 As String
        Get
            Return _pdf規格
        End Get
        Set(value As String)
            _pdf規格 = value
        End Set
    End Property

    Public Property pdf単位 As String
        Get
            Return _pdf単位
        End Get
        Set(value As String)
            _pdf単位 = value
        End Set
    End Property

    Public Property pdf条件 As String
        Get
            Return _pdf条件
        End Get
        Set(value As String)
            _pdf条件 = value
        End Set
    End Property

    Public Property pdf明細一覧 As String
        Get
            Return _pdf明細一覧
        End Get
        Set(value As String)
            _pdf明細一覧 = value
        End Set
    End Property

    Public Property 階層名 As String
        Get
            Return _階層名
        End Get
        Set(value As String)
            _階層名 = value
        End Set
    End Property

    ''' <summary>
    ''' No code here reads this flag, so it only holds what callers set.
    ''' </summary>
    Public Property 表示権限 As Boolean
        Get
            Return _表示権限
        End Get
        Set(value As Boolean)
            _表示権限 = value
        End Set
    End Property
    ''' <summary>
    ''' Matches the raw, untrimmed 区分 exactly and case-sensitively. "B" gives "LightBlue" and "E"
    ''' gives "White". Every other value, including "b", " B", "" or Nothing, falls to
    ''' "LightYellow".
    ''' </summary>
    Public ReadOnly Property CellBackColor As String
        Get
            Select Case _区分
                Case "B"
                    Return "LightBlue"
                Case "E"
                    Return "White"
                Case Else
                    Return "LightYellow"
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Returns the same colour name for every row, whatever 区分 holds.
    ''' </summary>
    Public ReadOnly Property CellForColor As String
        Get
            Return "Black"
        End Get
    End Property
    ''' <summary>
    ''' Builds the icon key from 区分 with the checks in a fixed order. A blank or all-space 区分 gives
    ''' "__32px". "D" or "E" appends I020, so 区分 "D" with I020 "1" gives "D1_32px". "B" with an A001
    ''' starting "B3" or "b3" gives "BS_32px". Any other value gives the 区分 text plus "_32px", for
    ''' example "C" gives "C_32px".
    ''' </summary>
    Public ReadOnly Property 区分Image As String
        Get
            If String.IsNullOrEmpty(_区分.Trim) Then
                Return "__32px"
            ElseIf _区分.Trim = "D" Or _区分.Trim = "E" Then
                Return _区分 & _I020.ToString & "_32px"
            ElseIf _区分.Trim = "B" AndAlso LCase(Microsoft.VisualBasic.Left(_A001, 2)) = LCase("B3") Then
                Return _区分 & "S_32px"
            Else
                Return _区分 & "_32px"
            End If
        End Get
    End Property
End Class
''' <summary>
''' Unlike KensakuTaisyoMeisai_Model, keeps L000 to L002 as Integer and has no constructor body, so
''' every property starts at its type default except 検索対象文字列.
''' </summary>
Public Class 検索対象

    Public Property L000 As Integer
    Public Property L001 As Integer
    Public Property L002 As Integer
    Public Property D000 As Date
    Public Property D001 As Date
    Public Property A010 As String
    Public Property M900 As String
    Public Property 名称 As String
    Public Property pdfコード As String
    Public Property 予備2 As String
    Public Property ポイント As Integer
    Public Property 単位 As String
    Public Property T110_M900 As String
    ''' <summary>
    ''' 適用開始 (D000) as text, as the 一覧定義 search compares it.
    ''' </summary>
    Public ReadOnly Property 適用開始率 As String
        Get
            ' Date.ToString follows the current culture's format, so the same date can produce
            ' different text on machines with different settings. An unset D000 gives the text of
            ' Date.MinValue.
            Return D000.ToString
        End Get
    End Property
    Public ReadOnly Property 適用終了率 As String
        Get
            ' Converted the same way as 適用開始率, and also culture dependent. It yields the
            ' Date.MinValue text when D001 was never set.
            Return D001.ToString
        End Get
    End Property
    ''' <summary>
    ''' Starts as "", so the summary line always has a defined value in its last slot.
    ''' </summary>
    Public Property 検索対象文字列 As String = ""
    ''' <summary>
    ''' Builds a single key=value line for display or logging. The first slot holds the PrmGet
    ''' result for M900 with the key "名称_規格", followed by A010, 名称, 単位, pdfコード, ポイント and 検索対象文字列.
    ''' L000 to L002, D000, D001, 予備2 and T110_M900 do not appear in it.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Creates a new DalviLin instance on every call and passes the raw M900 text together with
        ' the key "名称_規格". The result is used only as the first argument to String.Format.
        Dim L001_名称_規格 As String = (New FenleTra.Common.ObraNex.DalviLin).PrmGet(Me.M900, "名称_規格")
        ' String.Format shows a Nothing argument as an empty string, so unset properties such as
        ' 名称 or 単位 leave their slots blank rather than failing.
        Return String.Format("M900_名称_規格={0},A010={1},名称={2},単位={3},pdfコード={4},ポイント={5},検索対象文字列={6}",
                             L001_名称_規格,
                             Me.A010,
                             Me.名称,
                             Me.単位,
                             Me.pdfコード,
                             Me.ポイント,
                             Me.検索対象文字列)
    End Function
End Class
