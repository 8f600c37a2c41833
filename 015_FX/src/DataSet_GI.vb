Option Strict Off
Option Explicit On

Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Table_KihonRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Must refer to the table that owns this row before SetC011Null runs; if it is Nothing,
        ''' that call fails with NullReferenceException before any value is written.
        ''' </summary>
        Private tableTable_Kihon As Table_KihonDataTable
        
        ''' <summary>
        ''' After this runs, IsNull on the C011 column reports True, and reading that column through
        ''' the indexer returns DBNull.Value instead of raising. Assigning any value later ends the
        ''' empty state. A column that does not allow DBNull rejects this write with
        ''' NoNullAllowedException. The table's ColumnChanging and ColumnChanged events fire for
        ''' this write as they do for any other, so handlers see DBNull as the proposed value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetC011Null()
            ' DBNull.Value, not Nothing, is how a DataRow marks a column as empty, and the row's
            ' IsNull tests for it. The change follows the row's edit state: it counts as a
            ' modification until AcceptChanges and is undone by RejectChanges.
            Me(Me.tableTable_Kihon.C011Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Table_KaisouKihonRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Sets the table reference that every property of this row uses to reach its DataColumn
        ''' objects. The cast therefore happens once per row, not on each read or write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The constructor is Friend and DataRowBuilder has no public constructor, so rows of
            ' this type come from the owning table's NewRow and not from New outside this
            ' assembly.
            MyBase.New(rb)
            ' Me.Table is only available after MyBase.New has attached the row to the table named
            ' by the builder, so this cast must stay after that call. A builder from a table of
            ' another type makes the cast fail with InvalidCastException, and no row object is
            ' produced.
            Me.tableTable_KaisouKihon = CType(Me.Table,Table_KaisouKihonDataTable)
        End Sub
        
        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over these members while Just My Code is on.
        ''' A StrongTypingException raised here therefore appears at the caller's line.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID1() As Integer
            Get
                ' Reading a deleted row throws from the indexer before any cast happens. That
                ' exception is not an InvalidCastException, so it reaches the caller unchanged
                ' rather than as StrongTypingException.
                Try 
                    ' CType here goes through the Visual Basic runtime conversion rather than a
                    ' plain unbox. DBNull.Value cannot convert to Integer and raises
                    ' InvalidCastException, which the Catch turns into StrongTypingException. A
                    ' value that converts but does not fit, such as a Long of 3,000,000,000,
                    ' raises OverflowException instead, and that passes through uncaught.
                    Return CType(Me(Me.tableTable_KaisouKihon.ID1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message says that column 'ID1' of table 'Table_KaisouKihon' holds
                    ' DBNull, and the caught InvalidCastException is kept as the inner exception.
                    ' Every getter in this class follows the same pattern, so callers that may
                    ' meet empty columns should test IsNull on the row before reading.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'ID1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The Integer parameter cannot carry DBNull, so this setter can never clear the
                ' column. Storing an empty value needs the column indexer with DBNull.Value, as
                ' SetC011Null does for the other row type. Between BeginEdit and EndEdit, this
                ' assignment changes only the proposed version of the row.
                Me(Me.tableTable_KaisouKihon.ID1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads and writes the same way as ID1. The column is located by its DataColumn object
        ''' rather than by name, so no name search happens on each access. The getter returns the
        ''' Default version, which is the proposed value while the row is between BeginEdit and
        ''' EndEdit and the current value otherwise.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID2() As Integer
            Get
                ' The Try covers a single read-and-convert step. Nothing is cached between calls,
                ' so each read goes back to the row's storage and sees changes made through the
                ' indexer or by other code.
                Try 
                    ' If the column holds a non-integral number, the Visual Basic conversion
                    ' rounds half to even before it checks the range, so 2.5 reads as 2 and 3.5
                    ' reads as 4.
                    Return CType(Me(Me.tableTable_KaisouKihon.ID2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' StrongTypingException derives from DataException, so callers that catch
                    ' DataException around data access also catch this read failure.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'ID2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The assignment raises the table's ColumnChanging and ColumnChanged events. A
                ' handler that throws stops the write, and a handler that replaces the proposed
                ' value changes what is stored. On an Unchanged row the write moves RowState to
                ' Modified, while an Added row stays Added.
                Me(Me.tableTable_KaisouKihon.ID2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Treated like any other Integer column: 0 and negative values pass through both accessors
        ''' unchanged, and only a conversion failure is turned into StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentID() As Integer
            Get
                Try 
                    ' Stored as a plain Integer. Nothing in this row checks that a row with this
                    ' ID exists or that the link does not point back to the row itself.
                    Return CType(Me(Me.tableTable_KaisouKihon.ParentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'ParentID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' If the DataSet defines a relation or foreign-key constraint on this column, the
                ' DataSet checks it during this assignment while EnforceConstraints is True and
                ' can raise a DataException subtype. The setter adds no check of its own.
                Me(Me.tableTable_KaisouKihon.ParentIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Behaves like ID1. DBNull raises StrongTypingException, a value outside Int32 raises
        ''' OverflowException, and a value that converts is returned as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Line() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.LineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'Line' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing does not renumber other rows. Setting Line to a value that another row
                ' already holds leaves both rows with that value, unless a unique constraint on
                ' the column rejects the write with ConstraintException.
                Me(Me.tableTable_KaisouKihon.LineColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts any Integer, with no restriction to a fixed set of codes. Checks on allowed
        ''' values must happen before the setter is called or in a ColumnChanging handler.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Kubun() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.KubunColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'Kubun' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A ColumnChanging handler can refuse a value by throwing. The exception then
                ' surfaces from this assignment, and the value already stored stays as it was.
                Me(Me.tableTable_KaisouKihon.KubunColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored string reference. .NET strings are immutable, so editing
        ''' the returned text in the caller builds a new string and leaves the row unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T090_M010() As String
            Get
                Try 
                    ' For a String the conversion fails only on DBNull. A zero-length string is a
                    ' value and reads back without error, so an empty text and DBNull are
                    ' different states to callers.
                    Return CType(Me(Me.tableTable_KaisouKihon.T090_M010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T090_M010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Assigning a String stores it as given: no trimming, length check or case change
                ' happens here. Any MaxLength set on the column is enforced by the column, not by
                ' this property.
                Me(Me.tableTable_KaisouKihon.T090_M010Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A stored Integer within range, such as 200, reads back as 200, while -1 or 256 raise
        ''' OverflowException. In Visual Basic, Byte + Byte yields Byte, so adding two values read
        ''' here, such as 200 and 100, raises OverflowException unless they are widened to Integer
        ''' first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_B000() As Byte
            Get
                Try 
                    ' Byte holds 0 to 255. If the column holds a wider number, for example an
                    ' Integer 300, the conversion raises OverflowException, which this Catch does
                    ' not turn into StrongTypingException.
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_B000Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_B000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A Byte argument is always within 0 to 255. Out-of-range values can only arrive
                ' through the indexer or from loaded data.
                Me(Me.tableTable_KaisouKihon.T030_B000Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the ID1 pattern. Integer arithmetic is overflow-checked by default in Visual
        ''' Basic, so 2,147,483,647 + 1 on this value raises OverflowException instead of wrapping
        ''' to a negative number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L000() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L000Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_L000Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has the same type and error handling as T030_L000, but the two are separate columns, so
        ''' writing one never changes the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_L001() As Integer
            Get
                Try 
                    ' If the column holds a boxed Long or Decimal whose value lies within Int32,
                    ' the conversion succeeds without notice. Only values outside that range fail.
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_L001Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_L001' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Between BeginEdit and EndEdit, CancelEdit discards this write together with
                ' every other write made in the same edit.
                Me(Me.tableTable_KaisouKihon.T030_L001Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The conversion also accepts values that are not strings. If the column held a boxed
        ''' Integer 42, the Visual Basic runtime would return the text "42" instead of failing. Only
        ''' DBNull and types with no conversion to String reach the Catch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A008() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A008Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A008' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Passing Nothing hands a null reference to the indexer, and DataColumn decides
                ' how that is stored, not this setter. To test for emptiness, use IsNull rather
                ' than comparing the property with Nothing.
                Me(Me.tableTable_KaisouKihon.T030_A008Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' In Visual Basic, Short + Short stays Short, so adding two values read here, such as
        ''' 20,000 and 20,000, raises OverflowException unless one of them is widened first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_I000() As Short
            Get
                Try 
                    ' Short covers −32,768 to 32,767. A wider stored value such as 40,000 raises
                    ' OverflowException on read, outside what the Catch handles.
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_I000Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_I000' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_I000Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A row just created by the table's NewRow holds each column's DefaultValue, which is
        ''' DBNull unless the column sets another default. Reading this property before assigning it
        ''' therefore raises StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A010() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A010Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the Default row version only. While the row has an Original version, the value
        ''' from before the current changes can be read through the indexer with
        ''' DataRowVersion.Original.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A011() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A011Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' If the column is marked ReadOnly, assignments through this setter can raise
        ''' ReadOnlyException. Reading is not affected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A012() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A012' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A012Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' RejectChanges on the row or the table puts back the value from before the last
        ''' AcceptChanges and undoes writes made through this setter. For an Added row,
        ''' RejectChanges removes the row instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A013() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A013' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A013Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Between the table's BeginLoadData and EndLoadData, writes through this setter skip
        ''' constraint checks and change notifications. Both resume at EndLoadData, and constraint
        ''' checks run again at that point.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A015() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A015' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A015Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' SetColumnError on this column marks the row as having errors, but it blocks neither the
        ''' getter nor the setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A016() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A016Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A016' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A016Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Values are read without any locking. A DataTable allows several readers at once, but a
        ''' write through any setter must not overlap other reads or writes of the same table from
        ''' another thread.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A017() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A017Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A017' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A017Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text equality between rows, as judged by DataTable.Select or a unique constraint,
        ''' follows the table's CaseSensitive setting rather than this property. When CaseSensitive
        ''' is False, "abc" and "ABC" count as equal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A020() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A020' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A020Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Inside a ColumnChanging handler this getter still returns the old value, because the
        ''' write has not happened yet. The incoming text is available as
        ''' DataColumnChangeEventArgs.ProposedValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A021() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A021Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A021' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A021Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter and setter use the same column, so reading right after a write returns the
        ''' string just written, unless a ColumnChanging handler replaced the proposed value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A022() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A022Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A022' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A022Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Code that compares this value with literal text should check IsNull first. When the
        ''' column is DBNull, even an equality test throws, because the read happens before the
        ''' comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A023() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A023Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A023' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A023Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' WriteXml omits the element for a DBNull column but writes an empty element for an empty
        ''' string, so the two states stay distinct in the XML output.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A024() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A024Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A024' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A024Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A write through the setter changes RowState, so GetChanges includes this row afterwards,
        ''' and HasChanges on the DataSet returns True until AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A025() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A025Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A025' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A025Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A write that breaks a unique constraint on this column raises ConstraintException
        ''' immediately when EnforceConstraints is True. When it is False, the value is stored and
        ''' the check runs once EnforceConstraints is set back to True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A026() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A026Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A026' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A026Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' After Delete and before AcceptChanges, assigning through this setter raises
        ''' DeletedRowInaccessibleException. The row must be restored with RejectChanges before it
        ''' can be written again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A027() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A027Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A027' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A027Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each setter in this class writes exactly one column. To apply changes to several columns
        ''' as a single change, wrap the assignments in BeginEdit and EndEdit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A028() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A028Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A028' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A028Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Inside BeginEdit, a read returns the proposed text just written. After EndEdit that text
        ''' becomes the current value, and RowChanged fires once for the whole edit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A029() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A029Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A029' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A029Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The row's ItemArray returns the same stored object as this getter, but without
        ''' conversion and without raising on DBNull. That suits code that must copy every column,
        ''' including empty ones.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A030() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A030Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A030' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A030Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A ColumnChanged handler can pick out this column by comparing e.Column with the table's
        ''' T030_A031Column, which is the same object this setter passes to the indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A031() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A031Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A031' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A031Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A032() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A032Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A032' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A032Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Copying this row with the table's ImportRow or LoadDataRow carries the value over,
        ''' DBNull included, without going through this setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A033() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A033Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A033' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A033Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A034() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A034Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A034' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A034Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_A035() As String
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_A035Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_A035' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableTable_KaisouKihon.T030_A035Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Math.Round on a value from this property rounds half to even by default, so 2.345
        ''' rounded to two places gives 2.34. Passing MidpointRounding.AwayFromZero gives 2.35
        ''' instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_C010() As Decimal
            Get
                Try 
                    ' Decimal keeps base-10 digits exactly, so amounts add without binary
                    ' rounding: 0.10 + 0.20 gives 0.30, where Double would give
                    ' 0.30000000000000004. Arithmetic beyond about 7.9 × 10^28 raises
                    ' OverflowException instead of losing digits.
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_C010Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_C010' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The value is boxed as Decimal, so scale is kept: 1.50 and 1.5 compare equal but
                ' keep their own number of decimal places when converted to text.
                Me(Me.tableTable_KaisouKihon.T030_C010Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written like T030_C010. Summing the two as Decimal keeps exact base-10 results,
        ''' whereas converting either one to Double first brings back binary rounding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T030_C011() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTable_KaisouKihon.T030_C011Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Table_KaisouKihon' にある列 'T030_C011' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The Decimal is stored without rounding. DataColumn has no setting for the number
                ' of decimal places, so any such limit has to be applied before this call.
                Me(Me.tableTable_KaisouKihon.T030_C011Column) = value
            End Set
        End Property
        
    End Class
    
End Class
