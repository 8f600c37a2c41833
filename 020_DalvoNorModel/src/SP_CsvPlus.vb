''' <summary>
''' Holds fifteen values for one row: twelve strings, an Int32 No and two Decimal fields. The
''' parameterless constructor leaves the strings as Nothing and the numbers at zero, so an object
''' built that way can be filled property by property. The full constructor copies every argument
''' unchanged, in declared order, with no checks or derived values.
''' </summary>
Public Class SP_CsvPlus

	Public Property 単価表コード As String
	Public Property No As Int32
	Public Property 単価表名 As String
	Public Property 条件番号 As String
	Public Property 表示順 As Decimal
	Public Property List順 As Decimal
	Public Property 判定式 As String
	Public Property 表示項目名 As String
	Public Property 基準項目名 As String
	Public Property 基準項目名パス As String
	Public Property パラメータ As String
	Public Property 基準明細コード As String
	Public Property 置換明細コード As String
	Public Property 一覧定義 As String
	Public Property 一覧定義_選択列 As String


	Public Sub New()

	End Sub
	Public Sub New(単価表コード As String, No As Int32, 単価表名 As String, 条件番号 As String, 表示順 As Decimal, List順 As Decimal, 判定式 As String, 表示項目名 As String, 基準項目名 As String, 基準項目名パス As String, パラメータ As String, 基準明細コード As String, 置換明細コード As String, 一覧定義 As String, 一覧定義_選択列 As String)
		Me.単価表コード = 単価表コード
		Me.No = No
		Me.単価表名 = 単価表名
		Me.条件番号 = 条件番号
		Me.表示順 = 表示順
		Me.List順 = List順
		Me.判定式 = 判定式
		Me.表示項目名 = 表示項目名
		Me.基準項目名 = 基準項目名
		Me.基準項目名パス = 基準項目名パス
		Me.パラメータ = パラメータ
		Me.基準明細コード = 基準明細コード
		Me.置換明細コード = 置換明細コード
		Me.一覧定義 = 一覧定義
		Me.一覧定義_選択列 = 一覧定義_選択列
	End Sub
End Class
