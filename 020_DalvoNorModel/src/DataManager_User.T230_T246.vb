Imports DalvoNor.Model.DataSet_UserTableAdapters

''' <summary>
''' ユーザー経費区分（T230/T231）とリンクレコード（T246）：標準（T130/T131/T146）と同じ扱い
''' </summary>
Partial Public Class DataManager_User

    ''' <summary>
    ''' AddT230Row attaches the row to T230 in the Added state; a row that already belongs to a
    ''' table, or that breaks a table constraint, throws. The caller sees only that message, inside
    ''' an ApplicationException. Copy_T230 and Copy_T130ToT230 both finish through this method.
    ''' </summary>
    Public Function AddRow_T230(ByVal ds_User As DataSet_User, ByRef dr_T230 As DataSet_User.T230Row) As Boolean
        Try
            ds_User.T230.AddT230Row(dr_T230)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the first T230 row in table order whose 設計書No equals L000. Count and FirstOrDefault
    ''' each run the query, so the table is scanned twice. On False, dr_T230 keeps whatever the
    ''' caller passed in.
    ''' </summary>
    Public Function GetRow_T230_L000(ByVal ds_User As DataSet_User, ByRef dr_T230 As DataSet_User.T230Row, ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T230 Is Nothing Then Return False
            Dim rows = From row In ds_User.T230 Where row.L000_設計書No = L000
            If rows.Count > 0 Then
                dr_T230 = rows.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The bound is inclusive: L000 = 100 returns 100 and every higher 設計書No. AddRange appends the
    ''' matches to a list the caller must already have created, and rows already in that list stay.
    ''' </summary>
    Public Function GetList_T230_AND_OVER_L000(ByVal ds_User As DataSet_User, ByRef lstT230 As List(Of DataSet_User.T230Row), ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T230 Is Nothing Then Return False
            Dim rows = From row In ds_User.T230 Where row.L000_設計書No >= L000
            If rows.Count > 0 Then
                lstT230.AddRange(rows)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' ToArray collects the matches before any Delete, so the loop does not change the table under
    ''' a live query. Delete only changes the DataSet: loaded rows stay marked Deleted until
    ''' T230_Update sends them, and rows only added in memory leave at once. False means nothing
    ''' matched.
    ''' </summary>
    Public Function Delete_T230_L000(ByVal ds_User As DataSet_User, ByVal L000 As Integer) As Boolean
        Try
            If ds_User.T230 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T230 Where row.L000_設計書No = L000).ToArray
            If rows.Count > 0 Then
                For Each row In rows
                    row.Delete()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T230 の行（設計書No = sourceID）を pasteID（名称 pasteName、空なら元の名称）として複写する
    ''' </summary>
    Public Function Copy_T230(ByVal ds_User As DataSet_User, ByVal sourceID As String, ByVal pasteID As String, ByVal pasteName As String) As Boolean
        Try
            ' sourceID and pasteID arrive as strings and go through CInt, so a non-numeric value
            ' throws and ends in an ApplicationException. Only the first T230 row for sourceID is
            ' copied, and False means there was none.
            Dim dr_T230 As DataSet_User.T230Row = (From row In ds_User.T230 Where row.L000_設計書No = CInt(sourceID)).FirstOrDefault
            If dr_T230 Is Nothing Then Return False
            Dim drnew_T230 As DataSet_User.T230Row = ds_User.T230.NewT230Row
            ' ItemArray copies every column value by position. 設計書No is then overwritten, so the
            ' copy is filed under pasteID rather than sourceID.
            drnew_T230.ItemArray = dr_T230.ItemArray
            drnew_T230.L000_設計書No = CInt(pasteID)
            If Not String.IsNullOrEmpty(pasteName) Then drnew_T230.A008_初期値名称 = pasteName
            Return Me.AddRow_T230(ds_User, drnew_T230)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This works like Copy_T230 without the rename. Only the first T231 row for sourceID is
    ''' copied, even though several T231 rows can share a 設計書No, as Get_T231_L000 allows.
    ''' </summary>
    Public Function Copy_T231(ByVal ds_User As DataSet_User, ByVal sourceID As String, ByVal pasteID As String) As Boolean
        Try
            Dim dr_T231 As DataSet_User.T231Row = (From row In ds_User.T231 Where row.L000_設計書No = CInt(sourceID)).FirstOrDefault
            If dr_T231 Is Nothing Then Return False
            Dim drnew_T231 As DataSet_User.T231Row = ds_User.T231.NewT231Row
            drnew_T231.ItemArray = dr_T231.ItemArray
            drnew_T231.L000_設計書No = CInt(pasteID)
            Return Me.AddRow_T231(ds_User, drnew_T231)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 標準の T130 の行（設計書No = sourceID）をユーザーの T230 に pasteID として複写する（同名の列だけ）
    ''' </summary>
    Public Function Copy_T130ToT230(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal ds_User As DataSet_User,
                                    ByVal sourceID As String, ByVal pasteID As String, ByVal pasteName As String) As Boolean
        Try
            ' CopyColumns copies the values by column name because T130 and T230 belong to
            ' different DataSets, so ItemArray positions need not line up. T230 columns with no
            ' T130 counterpart keep their defaults. An empty pasteName keeps the name taken from
            ' T130.
            Dim dr_T130 As DataSet_Hyoujyun.T130Row = (From row In ds_Hyoujyun.T130 Where row.L000_設計書No = CInt(sourceID)).FirstOrDefault
            If dr_T130 Is Nothing Then Return False
            Dim drnew_T230 As DataSet_User.T230Row = ds_User.T230.NewT230Row
            CopyColumns(dr_T130, drnew_T230)
            drnew_T230.L000_設計書No = CInt(pasteID)
            If Not String.IsNullOrEmpty(pasteName) Then drnew_T230.A008_初期値名称 = pasteName
            Return Me.AddRow_T230(ds_User, drnew_T230)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This is the standard-to-user counterpart of Copy_T231. Only the first T131 row is taken, and
    ''' it is matched to T231 by column name.
    ''' </summary>
    Public Function Copy_T131ToT231(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal ds_User As DataSet_User,
                                    ByVal sourceID As String, ByVal pasteID As String) As Boolean
        Try
            Dim dr_T131 As DataSet_Hyoujyun.T131Row = (From row In ds_Hyoujyun.T131 Where row.L000_設計書No = CInt(sourceID)).FirstOrDefault
            If dr_T131 Is Nothing Then Return False
            Dim drnew_T231 As DataSet_User.T231Row = ds_User.T231.NewT231Row
            CopyColumns(dr_T131, drnew_T231)
            drnew_T231.L000_設計書No = CInt(pasteID)
            Return Me.AddRow_T231(ds_User, drnew_T231)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Walks the destination's columns and takes a value for each name the source table also has.
    ''' For example, if the source has A and B and the destination has B and C, only B is set and C
    ''' keeps its default. Source columns the destination lacks are ignored.
    ''' </summary>
    Private Sub CopyColumns(ByVal drFrom As System.Data.DataRow, ByVal drTo As System.Data.DataRow)
        For Each col As DataColumn In drTo.Table.Columns
            If drFrom.Table.Columns.Contains(col.ColumnName) Then drTo(col) = drFrom(col.ColumnName)
        Next
    End Sub

    ''' <summary>
    ''' T246 に行を追加する。カウントNo は同じ設計書Noの最大+1、運用期間はその行と同じ。設計書Noの行がなければ False
    ''' </summary>
    Public Function AddRow_T246(ByVal ds_User As DataSet_User, ByRef dr_T246 As DataSet_User.T246Row) As Boolean
        Try
            ' The T246 row with the highest カウントNo for the same 設計書No is the base. If those rows
            ' hold 1, 2 and 5, the new row gets 6 and takes that row's 運用開始年月 and 有効終了年月. With no
            ' row for the 設計書No, False is returned and nothing is added, so this method cannot
            ' start a new 設計書No.
            Dim L000 As Integer = dr_T246.L000_設計書No
            Dim dr_getT246 As DataSet_User.T246Row = (From row In ds_User.T246 Where row.L000_設計書No = L000
                                                      Order By row.L001_カウントNo Descending).FirstOrDefault
            If dr_getT246 Is Nothing Then Return False
            dr_T246.L001_カウントNo = dr_getT246.L001_カウントNo + 1
            dr_T246.D000_運用開始年月 = dr_getT246.D000_運用開始年月
            dr_T246.D001_有効終了年月 = dr_getT246.D001_有効終了年月
            ds_User.T246.AddT246Row(dr_T246)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function Insert_T246_リンクレコード(ByVal ds_User As DataSet_User, ByVal dataType As Integer, ByVal 明細区分 As String,
                                               ByVal insertID As String, ByVal insertKaisou_ParentID As String) As Boolean
        Try
            ' Builds a detail row (L004 = 1, A007 = "1") under parent insertKaisou_ParentID. L003
            ' is one past the highest L003 among rows with that 親No, or 1 when none exist; if the
            ' siblings hold 1 to 3, it gets 4. This sibling search spans every 設計書No, whereas
            ' Copy_T246 limits it to dataType.
            Dim dr_T246 As DataSet_User.T246Row = ds_User.T246.NewT246Row
            dr_T246.L000_設計書No = dataType
            dr_T246.L004_0階層1明細 = 1
            dr_T246.A006_区分 = 明細区分
            dr_T246.A007_標準ユーザー = "1"
            dr_T246.A010_内訳表ID = insertID
            dr_T246.L002_親No = CInt(insertKaisou_ParentID)
            Dim dr_Sort As DataSet_User.T246Row = (From row In ds_User.T246 Where row.L002_親No = dr_T246.L002_親No
                                                   Order By row.L003_行 Descending).FirstOrDefault
            dr_T246.L003_行 = If(dr_Sort Is Nothing, 1, dr_Sort.L003_行 + 1)
            ' AddRow_T246 then sets カウントNo and the period. If dataType has no T246 row yet,
            ' nothing is added and False is returned.
            Return Me.AddRow_T246(ds_User, dr_T246)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function Copy_T246_リンクレコード(ByVal ds_User As DataSet_User, ByVal dataType As Integer, ByVal sourceID As String,
                                             ByVal pasteID As String, ByVal sourceKaisouID As String, ByVal pasteKaosouID As String) As Boolean
        Try
            ' The source row is matched on 設計書No, 内訳表ID and 親No = sourceKaisouID. The first match
            ' is copied whole through ItemArray, and only 内訳表ID is replaced by pasteID.
            Dim dr_T246 As DataSet_User.T246Row = (From row In ds_User.T246
                                                   Where row.L000_設計書No = dataType AndAlso row.A010_内訳表ID = sourceID AndAlso row.L002_親No = CInt(sourceKaisouID)).FirstOrDefault
            If dr_T246 Is Nothing Then Return False
            Dim drnew_T246 As DataSet_User.T246Row = ds_User.T246.NewT246Row
            drnew_T246.ItemArray = dr_T246.ItemArray
            drnew_T246.A010_内訳表ID = pasteID
            ' L003 is one past the highest L003 among dataType rows whose 親No is pasteKaosouID, or
            ' 1 when none exist. The new row's own 親No is the value copied from the source row.
            Dim dr_Sort As DataSet_User.T246Row = (From row In ds_User.T246 Where row.L000_設計書No = dataType AndAlso row.L002_親No = CInt(pasteKaosouID)
                                                   Order By row.L003_行 Descending).FirstOrDefault
            drnew_T246.L003_行 = If(dr_Sort Is Nothing, 1, dr_Sort.L003_行 + 1)
            ' AddRow_T246 overwrites the copied カウントNo and period with values from the
            ' highest-numbered row of the same 設計書No.
            Return Me.AddRow_T246(ds_User, drnew_T246)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the first T246 row matching both 設計書No and 内訳表ID. On False, dr_T246 keeps what the
    ''' caller passed in.
    ''' </summary>
    Public Function GetRow_T246_L000_A010(ByVal ds_User As DataSet_User, ByRef dr_T246 As DataSet_User.T246Row,
                                          ByVal L000 As Integer, ByVal A010 As String) As Boolean
        Try
            If ds_User.T246 Is Nothing Then Return False
            Dim rows = From row In ds_User.T246 Where row.L000_設計書No = L000 AndAlso row.A010_内訳表ID = A010
            If rows.Count > 0 Then
                dr_T246 = rows.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Removes rows matching all four keys. Unlike the other Delete methods here, True is returned
    ''' even when nothing matched.
    ''' </summary>
    Public Function Delete_T246_L000_L004_A007_A010(ByVal ds_User As DataSet_User, ByVal L000 As Integer, ByVal L004 As Integer,
                                                    ByVal A007 As String, ByVal A010 As String) As Boolean
        Try
            If ds_User.T246 Is Nothing Then Return False
            Dim rows = (From row In ds_User.T246
                        Where row.L000_設計書No = L000 AndAlso row.L004_0階層1明細 = L004 AndAlso row.A007_標準ユーザー = A007 AndAlso row.A010_内訳表ID = A010).ToArray
            For Each row In rows
                row.Delete()
            Next
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Update sends each T230 row's pending insert, change or delete according to its RowState, so
    ''' the deletions and copies made above reach the database here. A new adapter is created on
    ''' each call and pointed at this class's connection string before it runs.
    ''' </summary>
    Public Function T230_Update(ds_User As DataSet_User) As Boolean
        Try
            Dim daT230 As New T230TableAdapter
            daT230.Connection.ConnectionString = Me._strConnectionString
            daT230.Update(ds_User.T230)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same pattern for T231, so rows added through AddRow_T231 or deleted through
    ''' Delete_T231_L000 are saved here.
    ''' </summary>
    Public Function T231_Update(ds_User As DataSet_User) As Boolean
        Try
            Dim daT231 As New T231TableAdapter
            daT231.Connection.ConnectionString = Me._strConnectionString
            daT231.Update(ds_User.T231)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same pattern for T246, saving the link rows that Insert_T246 and Copy_T246 add and
    ''' that Delete_T246 marks.
    ''' </summary>
    Public Function T246_Update(ds_User As DataSet_User) As Boolean
        Try
            Dim daT246 As New T246TableAdapter
            daT246.Connection.ConnectionString = Me._strConnectionString
            daT246.Update(ds_User.T246)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads T282 from the database into ds_User.T282. Copy_T282_L000 calls this first, so its copy
    ''' works on freshly loaded rows.
    ''' </summary>
    Public Function T282_Fill(ByRef ds_User As DataSet_User) As Boolean
        Try
            Dim daT282 As New T282TableAdapter
            daT282.Connection.ConnectionString = Me._strConnectionString
            daT282.Fill(ds_User.T282)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The five conditions are joined with And rather than AndAlso, so every comparison is
    ''' evaluated for every row. I000 is passed as a Short. On False, dr_T282 keeps what the caller
    ''' passed in.
    ''' </summary>
    Public Function Get_T282_L000_A000_I000_A001_L001(ByRef ds_User As DataSet_User, ByRef dr_T282 As DataSet_User.T282Row, ByVal L000 As Integer, ByVal A000 As String,
                                                      ByVal I000 As Short, ByVal A001 As String, ByVal L001 As Integer) As Boolean
        Try
            If ds_User.T282 Is Nothing Then Return False
            Dim result = From row In ds_User.T282
                         Where row.L000_設計書No = L000 _
                         And row.A000_出力帳票カウントID = A000 _
                         And row.I000_ID枝番_0_印刷_1_テキスト書出し = I000 _
                         And row.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し = A001 _
                         And row.L001_インデックス = L001
            If result.Count > 0 Then
                dr_T282 = result.FirstOrDefault
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' T264 の歩掛年月日（D000）を重複なく lst歩掛年月日 に加える
    ''' </summary>
    Public Function ADO_T歩掛年月日_Fill(ByRef lst歩掛年月日 As List(Of Date)) As Boolean
        ' Reads T264 directly through OleDb rather than through a table adapter. The Using block
        ' closes the connection even when the Catch rethrows.
        Using conn As New OleDb.OleDbConnection(Me._strConnectionString)
            Try
                conn.Open()
                Dim cmd As New OleDb.OleDbCommand(" SELECT DISTINCT D000 FROM T264 ORDER BY D000 ", conn)
                Using dr As OleDb.OleDbDataReader = cmd.ExecuteReader
                    While dr.Read
                        ' Values that are not dates are skipped. Contains stops a date already in
                        ' the caller's list from being added twice, and new dates are appended in
                        ' the ascending order of the query.
                        If IsDate(dr("D000")) AndAlso lst歩掛年月日.Contains(CDate(dr("D000"))) = False Then lst歩掛年月日.Add(CDate(dr("D000")))
                    End While
                End Using
                Return True
            Catch ex As Exception
                Throw New ApplicationException(ex.Message)
            End Try
        End Using
    End Function

    ''' <summary>
    ''' T264 の D010（県別データバージョン）の最新を yyyyMMdd で返す。なければ "00010101"
    ''' </summary>
    Public Function ADO_T264_D010_最新() As String
        ' Only the largest D010 is read. If T264 is empty or that value is null, retDate stays at
        ' Date's default value, which gives the fallback string. Formatting with en-US keeps the
        ' digits independent of the thread's culture.
        Using conn As New OleDb.OleDbConnection(Me._strConnectionString)
            Try
                conn.Open()
                Dim cmd As New OleDb.OleDbCommand(" SELECT top 1 D010 FROM T264 ORDER BY D010 DESC", conn)
                Dim retDate As Date
                Dim obj As Object = cmd.ExecuteScalar
                If obj IsNot Nothing AndAlso Not IsDBNull(obj) Then retDate = CDate(obj)
                Return retDate.ToString("yyyyMMdd", New System.Globalization.CultureInfo("en-us"))
            Catch ex As Exception
                Throw New ApplicationException(ex.Message)
            End Try
        End Using
    End Function

End Class
