Partial Public Class DataSet_Sonota
  Inherits Global.System.Data.DataSet
  
  Partial Public Class T430Row
      Inherits Global.System.Data.DataRow
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Function IsM900_M_予備1Null() As Boolean
          Return Me.IsNull(Me.tableT430.M900_M_予備1Column)
      End Function
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Sub SetM900_M_予備1Null()
          Me(Me.tableT430.M900_M_予備1Column) = Global.System.Convert.DBNull
      End Sub
  End Class
  
  '''<summary>
  '''Represents strongly named DataRow class.
  '''</summary>
  Partial Public Class T436Row
      Inherits Global.System.Data.DataRow
      
      Private tableT436 As T436DataTable
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
          MyBase.New(rb)
          Me.tableT436 = CType(Me.Table,T436DataTable)
      End Sub
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property B000_制御() As Byte
          Get
              Try 
                  Return CType(Me(Me.tableT436.B000_制御Column),Byte)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'B000_制御' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.B000_制御Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property L000_No() As Integer
          Get
              Return CType(Me(Me.tableT436.L000_NoColumn),Integer)
          End Get
          Set
              Me(Me.tableT436.L000_NoColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property L001_カウントNo() As Integer
          Get
              Return CType(Me(Me.tableT436.L001_カウントNoColumn),Integer)
          End Get
          Set
              Me(Me.tableT436.L001_カウントNoColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property L002_親No() As Integer
          Get
              Try 
                  Return CType(Me(Me.tableT436.L002_親NoColumn),Integer)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'L002_親No' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.L002_親NoColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property L003_行() As Integer
          Get
              Try 
                  Return CType(Me(Me.tableT436.L003_行Column),Integer)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'L003_行' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.L003_行Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property L004_0_階層_1_明細_2_全表示() As Integer
          Get
              Try 
                  Return CType(Me(Me.tableT436.L004_0_階層_1_明細_2_全表示Column),Integer)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'L004_0_階層_1_明細_2_全表示' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.L004_0_階層_1_明細_2_全表示Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property A006_区分() As String
          Get
              Try 
                  Return CType(Me(Me.tableT436.A006_区分Column),String)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'A006_区分' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.A006_区分Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property A007_標準ユーザー() As String
          Get
              Try 
                  Return CType(Me(Me.tableT436.A007_標準ユーザーColumn),String)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'A007_標準ユーザー' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.A007_標準ユーザーColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property A008_Type() As String
          Get
              Try 
                  Return CType(Me(Me.tableT436.A008_TypeColumn),String)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'A008_Type' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.A008_TypeColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property A010_関数_区分() As String
          Get
              Try 
                  Return CType(Me(Me.tableT436.A010_関数_区分Column),String)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'A010_関数_区分' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.A010_関数_区分Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property L010_関数_行() As Integer
          Get
              Try 
                  Return CType(Me(Me.tableT436.L010_関数_行Column),Integer)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'L010_関数_行' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.L010_関数_行Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property M010_階層名() As String
          Get
              Try 
                  Return CType(Me(Me.tableT436.M010_階層名Column),String)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'M010_階層名' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.M010_階層名Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I100_計算式_土木積算フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I100_計算式_土木積算フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I100_計算式_土木積算フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I100_計算式_土木積算フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I101_計算式_基礎単価フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I101_計算式_基礎単価フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I101_計算式_基礎単価フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I101_計算式_基礎単価フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I102_計算式_損料単価フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I102_計算式_損料単価フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I102_計算式_損料単価フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I102_計算式_損料単価フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I103_計算式_機械運転単価フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I103_計算式_機械運転単価フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I103_計算式_機械運転単価フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I103_計算式_機械運転単価フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I104_計算式_機械運転パターンフラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I104_計算式_機械運転パターンフラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I104_計算式_機械運転パターンフラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I104_計算式_機械運転パターンフラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I105_計算式_機械運転計算式フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I105_計算式_機械運転計算式フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I105_計算式_機械運転計算式フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I105_計算式_機械運転計算式フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I106_計算式_単価表フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I106_計算式_単価表フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I106_計算式_単価表フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I106_計算式_単価表フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I107_計算式_経費区分フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I107_計算式_経費区分フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I107_計算式_経費区分フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I107_計算式_経費区分フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I108_計算式_階層条件フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I108_計算式_階層条件フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I108_計算式_階層条件フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I108_計算式_階層条件フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I109_計算式_フロー図フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I109_計算式_フロー図フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I109_計算式_フロー図フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I109_計算式_フロー図フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I110_計算式_出力帳票フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I110_計算式_出力帳票フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I110_計算式_出力帳票フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I110_計算式_出力帳票フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I111_計算式() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I111_計算式Column),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I111_計算式' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I111_計算式Column) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I112_計算式_内訳表フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I112_計算式_内訳表フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I112_計算式_内訳表フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I112_計算式_内訳表フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I113_計算式_経費明細フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I113_計算式_経費明細フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I113_計算式_経費明細フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I113_計算式_経費明細フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I114_計算式_実行単価フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I114_計算式_実行単価フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I114_計算式_実行単価フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I114_計算式_実行単価フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I130_計算式_棚フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I130_計算式_棚フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I130_計算式_棚フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I130_計算式_棚フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I200_SQL_土木積算フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I200_SQL_土木積算フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I200_SQL_土木積算フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I200_SQL_土木積算フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I201_SQL_基礎単価フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I201_SQL_基礎単価フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I201_SQL_基礎単価フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I201_SQL_基礎単価フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I202_SQL_損料単価フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I202_SQL_損料単価フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I202_SQL_損料単価フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I202_SQL_損料単価フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I203_SQL_機械運転単価フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I203_SQL_機械運転単価フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I203_SQL_機械運転単価フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I203_SQL_機械運転単価フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I204_SQL_機械運転パターンフラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I204_SQL_機械運転パターンフラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I204_SQL_機械運転パターンフラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I204_SQL_機械運転パターンフラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I205_SQL_機械運転計算式フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I205_SQL_機械運転計算式フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I205_SQL_機械運転計算式フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I205_SQL_機械運転計算式フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I206_SQL_単価表フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I206_SQL_単価表フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I206_SQL_単価表フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I206_SQL_単価表フラグColumn) = value
          End Set
      End Property
      
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
      Public Property I207_SQL_経費区分フラグ() As Short
          Get
              Try 
                  Return CType(Me(Me.tableT436.I207_SQL_経費区分フラグColumn),Short)
              Catch e As Global.System.InvalidCastException
                  Throw New Global.System.Data.StrongTypingException("テーブル 'T436' にある列 'I207_SQL_経費区分フラグ' の値は DBNull です。", e)
              End Try
          End Get
          Set
              Me(Me.tableT436.I207_SQL_経費区分フラグColumn) = value
          End Set
      End Property
      
  End Class
  
End Class
