' Loads rows from the database into the tables of a typed DataSet_User through its generated table
' adapters, and saves T230 and T231 together inside one transaction. Each fill method creates a
' new adapter, gives it the inherited _strConnectionString, runs one named query into the caller's
' table, and returns True. No fill method returns False: any failure is thrown instead. The only
' state the methods share is that connection string and the dataset the caller passes in. The save
' method must write T230 first, then take a snapshot of pending changes, then write T231, because
' the later steps read that snapshot.
Partial Public Class DataManager_User
    Inherits DataManager_Base

#Region "T266"
    ''' <summary>
    ''' Passes L000, L004, D000 and D001 to the T266 query in that order. The adapter keeps its
    ''' default ClearBeforeFill, so whatever T266 held before is handled by that default.
    ''' </summary>
    Public Function T266_Fill_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, L000 As Integer, L004 As Integer, D000 As Date, D001 As Date) As Boolean
        Try
            With New DataSet_UserTableAdapters.T266TableAdapter
                ' The adapter is created new on every call, so its connection string has to be set
                ' here before the query runs. No connection outlives the call, because Fill opens
                ' a closed connection itself and closes it again.
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000_L004_AND_UNDER_D000_AND_ORVER_D001(ds_User.T266, L000, L004, D000, D001)
            End With
            Return True
        Catch ex As Exception
            ' The caller gets an ApplicationException that holds only the original message. The
            ' original exception is not attached, so its type (for example an OleDbException) and
            ' its stack are not passed on.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T276"
    ' The names are the callers': L000_OVER is the L000 looked for, L001_UNDER the lowest L001 and M010_NOTNULL the highest (rows with an M010 only).
    Public Function T276_FillBy_L000_OVER_L001_AND_UNDER_L001_AND_M010_NOTNULL(ds_User As DataSet_User, L000_OVER As Integer, L001_UNDER As Integer, M010_NOTNULL As Integer) As Boolean
        Try
            With New DataSet_UserTableAdapters.T276TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' All three arguments are Integer and are matched to the query by position.
                ' Swapping any two of them still compiles and silently gives different rows.
                .FillBy_L000_OVER_L001_AND_UNDER_L001_AND_M010_NOTNULL(ds_User.T276, L000_OVER, L001_UNDER, M010_NOTNULL)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T280"
    ''' <summary>
    ''' Fills T280 with the rows returned for one L000 value. The shape is the same as the T282 fill
    ''' by L000 further down, but it writes to a different table.
    ''' </summary>
    Public Function T280_FillBy_L000(ds_User As DataSet_User, L000 As Integer) As Boolean
        Try
            With New DataSet_UserTableAdapters.T280TableAdapter
                .Connection.ConnectionString = _strConnectionString
                .FillBy_L000(ds_User.T280, L000)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T280_FillBy_UNDER_L000_AND_ORVER_L000(ds_User As DataSet_User, UNDER_L000 As Integer, ORVER_L000 As Integer) As Boolean
        Try
            With New DataSet_UserTableAdapters.T280TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' UNDER_L000 goes first and ORVER_L000 second, matching the query's parameter
                ' order. Both are Integer, so a reversed call is not caught by the compiler.
                .FillBy_UNDER_L000_AND_ORVER_L000(ds_User.T280, UNDER_L000, ORVER_L000)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T280_Fill_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, D000 As Date, D001 As Date) As Boolean
        Try
            With New DataSet_UserTableAdapters.T280TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' The two dates are passed straight through with no time part removed. Whether a
                ' row on a boundary day is included therefore depends on the time parts the caller
                ' supplies.
                .FillBy_UNDER_D000_AND_ORVER_D001(ds_User.T280, D000, D001)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T281"
    Public Function T281_Fill_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, D000 As Date, D001 As Date) As Boolean
        Try
            With New DataSet_UserTableAdapters.T281TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' Works exactly like the T280 date fill, but writes to T281. Filling one of these
                ' tables leaves the other unchanged.
                .FillBy_UNDER_D000_AND_ORVER_D001(ds_User.T281, D000, D001)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T282"
    Public Function T282_FillBy_Key(ds_User As DataSet_User, L000 As Integer, A000 As String, I000 As Short, A001 As String, L001 As Integer) As Boolean
        Try
            With New DataSet_UserTableAdapters.T282TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' The five key parts have mixed types (Integer, String, Short, String, Integer)
                ' and must be given in this order. The result is whatever rows of T282 the
                ' adapter's key query returns.
                .FillBy_Key(ds_User.T282, L000, A000, I000, A001, L001)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T282_FillBy_L000(ds_User As DataSet_User, L000 As Integer) As Boolean
        Try
            With New DataSet_UserTableAdapters.T282TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' Fills T282 by L000 alone, so it can load several rows that share that L000 but
                ' differ in the other key parts used by T282_FillBy_Key.
                .FillBy_L000(ds_User.T282, L000)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T282_FillBy_UNDER_L000_AND_ORVER_L000(ds_User As DataSet_User, UNDER_L000 As Integer, ORVER_L000 As Integer) As Boolean
        Try
            With New DataSet_UserTableAdapters.T282TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' The two L000 bounds are used in the same order as in the T280 range fill. This
                ' lets a caller load matching ranges of T280 and T282 with the same pair of
                ' values.
                .FillBy_UNDER_L000_AND_ORVER_L000(ds_User.T282, UNDER_L000, ORVER_L000)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T284"
    Public Function T284_FillBy_Key(ds_User As DataSet_User, L000 As Integer, A000 As String) As Boolean
        Try
            With New DataSet_UserTableAdapters.T284TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' Looks T284 up by L000 and A000 only. This is a shorter key than the five-part
                ' key that T282 uses.
                .FillBy_Key(ds_User.T284, L000, A000)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T284_Fill_UNDER_D000_AND_ORVER_D001(ds_User As DataSet_User, D000 As Date, D001 As Date) As Boolean
        Try
            With New DataSet_UserTableAdapters.T284TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' Same pattern as the T280 and T281 date fills, applied to T284.
                .FillBy_UNDER_D000_AND_ORVER_D001(ds_User.T284, D000, D001)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
#End Region

#Region "T214"
    ''' <summary>
    ''' Loads T214 with no filter. If ClearBeforeFill is set to False, the loaded rows are merged
    ''' into the rows already there. When the table has a primary key, rows with a matching key are
    ''' refreshed; without one, filling twice gives two copies of each row.
    ''' </summary>
    Public Function T214_Fill(ds_User As DataSet_User, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            With New DataSet_UserTableAdapters.T214TableAdapter
                .Connection.ConnectionString = _strConnectionString
                ' This line is what makes the optional argument take effect. Without it the
                ' adapter's own default would apply no matter what the caller passes.
                .ClearBeforeFill = ClearBeforeFill
                .Fill(ds_User.T214)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function T214_FillBy_D000_OVER_D001_UNDER_I010(ds_User As DataSet_User, D000 As Date, D001 As Date, I010 As Short) As Boolean
        Try
            ' Forwards to the DataTable overload. A failure there already arrives as an
            ' ApplicationException, and it is wrapped once more here with the same message.
            Return T214_FillBy_D000_OVER_D001_UNDER_I010(ds_User.T214, D000, D001, I010)
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This overload accepts a bare T214DataTable, so a caller can fill a table that is not part of
    ''' a DataSet_User. It does not set ClearBeforeFill, so the adapter's default applies.
    ''' </summary>
    Public Function T214_FillBy_D000_OVER_D001_UNDER_I010(T214 As DataSet_User.T214DataTable, D000 As Date, D001 As Date, I010 As Short) As Boolean
        Try
            With New DataSet_UserTableAdapters.T214TableAdapter
                .Connection.ConnectionString = _strConnectionString
                .FillBy_D000_OVER_D001_UNDER_I010(T214, D000, D001, I010)
            End With
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other T214 fills, this one lets the caller choose ClearBeforeFill and does not
    ''' wrap exceptions. A000 is passed to the query as given.
    ''' </summary>
    Public Function T214_FillBy_L000_LIKE_A000(dsUser As DataSet_User, L000 As Integer, A000 As String, Optional ClearBeforeFill As Boolean = True) As Boolean
        Try
            With New DataSet_UserTableAdapters.T214TableAdapter
                .Connection.ConnectionString = _strConnectionString
                .ClearBeforeFill = ClearBeforeFill
                .FillBy_L000_LIKE_A000(dsUser.T214, L000, A000)
            End With
            Return True
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its type and stack unchanged.
            ' Callers of this method therefore see database exceptions directly, not an
            ' ApplicationException.
            Throw
        End Try
    End Function
#End Region

#Region "T230, T231"
    ''' <summary>
    ''' Writes the pending changes of T230 and then T231 in one OleDb transaction. Any failure rolls
    ''' both back and surfaces as an ApplicationException. It returns True on success and has no
    ''' path that returns False.
    ''' </summary>
    Public Function T230_T231_Update(ds_User As DataSet_User) As Boolean
        Dim blnResult As Boolean
        Try
            Dim ta230 As New DataSet_UserTableAdapters.T230TableAdapter
            ta230.Connection.ConnectionString = _strConnectionString
            Dim ta231 As New DataSet_UserTableAdapters.T231TableAdapter
            ' The connection is taken from ta230 after its connection string has been set, so
            ' ta231 never needs a connection string of its own.
            Dim cn As OleDb.OleDbConnection = ta230.Connection
            ' Both adapters must use the same connection object. An OleDb transaction only covers
            ' commands on the connection it was begun on.
            ta231.Connection = cn
            Try
                Try
                    cn.Open()
                    ' The transaction is begun only after Open succeeds. If Open throws, the outer
                    ' Finally still calls Close, which does nothing harmful on a closed
                    ' connection.
                    Dim tran As OleDb.OleDbTransaction = cn.BeginTransaction()
                    Try
                        Try
                            ta230.Transaction = tran
                            ta231.Transaction = tran
                            ' A successful adapter Update accepts the changes of the T230 rows.
                            ' Once that happens, T230 no longer appears in the snapshot taken
                            ' next.
                            ta230.Update(ds_User.T230)
                            ' The snapshot has to be taken here, before ta231.Update. After that
                            ' call the T231 rows are accepted, and this copy is the only record of
                            ' which T231 rows were added or modified.
                            Dim dsChanges As DataSet = ds_User.GetChanges()
                            ' GetChanges returns Nothing when no table in ds_User has pending
                            ' changes left. In that case T231 is skipped entirely, including its
                            ' Update.
                            If dsChanges IsNot Nothing Then
                                ta231.Update(ds_User.T231)
                                ' Every T231 row is visited, including unchanged ones, and the
                                ' Find below selects the ones to rewrite. Rows deleted by
                                ' ta231.Update have already been removed from the table.
                                For Each row As DataSet_User.T231Row In ds_User.T231.Rows
                                    Dim keys(1) As Object
                                    ' The two key values must be given in the order of T231's
                                    ' primary key columns. Rows.Find throws if the table has no
                                    ' primary key or if the number of values does not match.
                                    keys(0) = row.L000_設計書No
                                    keys(1) = row.L001_積算No
                                    ' Example: if rows (1,1) was Modified, (1,2) was Unchanged and
                                    ' (2,1) was Added, the snapshot holds only (1,1) and (2,1).
                                    ' Only those two are rewritten below.
                                    If dsChanges.Tables("T231").Rows.Find(keys) IsNot Nothing Then
                                        ' Each NULL text column is set to "" before the rewrite.
                                        ' Each of these assignments puts the in-memory row back
                                        ' into the Modified state, and it stays that way after the
                                        ' method returns.
                                        If row.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null() Then row.A010_経費近接項目_子設計書基本情報_子設計書番号 = ""
                                        If row.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull() Then row.A011_経費区分名称_子設計書基本情報_事業名称タイトル = ""
                                        If row.IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull() Then row.A012_経費区分規格_子設計書基本情報_工事名称タイトル = ""
                                        If row.IsA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルNull() Then row.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル = ""
                                        If row.IsA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Null() Then row.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 = ""
                                        If row.IsA015_単価パターン名称_子設計書基本情報_事業者名Null() Then row.A015_単価パターン名称_子設計書基本情報_事業者名 = ""
                                        If row.IsA016_県別仕様区分_子設計書基本情報_事業名称Null() Then row.A016_県別仕様区分_子設計書基本情報_事業名称 = ""
                                        If row.IsA017_予備_子設計書基本情報_工事名称1Null() Then row.A017_予備_子設計書基本情報_工事名称1 = ""
                                        If row.IsA018_予備_子設計書基本情報_工事名称2Null() Then row.A018_予備_子設計書基本情報_工事名称2 = ""
                                        If row.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null() Then row.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
                                        If row.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null() Then row.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
                                        If row.IsA021_単価表_明細数量端数処理2_機械運転Null() Then row.A021_単価表_明細数量端数処理2_機械運転 = ""
                                        If row.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null() Then row.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
                                        If row.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null() Then row.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
                                        If row.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null() Then row.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
                                        If row.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null() Then row.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
                                        If row.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null() Then row.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
                                        If row.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null() Then row.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
                                        If row.IsA028_単価表_明細数量端数処理9_損料単価Null() Then row.A028_単価表_明細数量端数処理9_損料単価 = ""
                                        If row.IsA029_A_予備1Null() Then row.A029_A_予備1 = ""
                                        If row.IsA030_機械運転_明細数量端数処理1_損料Null() Then row.A030_機械運転_明細数量端数処理1_損料 = ""
                                        If row.IsA031_機械運転_明細数量端数処理2_燃料Null() Then row.A031_機械運転_明細数量端数処理2_燃料 = ""
                                        If row.IsA032_機械運転_明細数量端数処理3_損耗費Null() Then row.A032_機械運転_明細数量端数処理3_損耗費 = ""
                                        If row.IsA033_機械運転_明細数量端数処理4_賃料Null() Then row.A033_機械運転_明細数量端数処理4_賃料 = ""
                                        If row.IsA034_機械運転_明細数量端数処理5_労務費Null() Then row.A034_機械運転_明細数量端数処理5_労務費 = ""
                                        If row.IsA035_A_予備2Null() Then row.A035_A_予備2 = ""
                                        If row.IsA036_A_予備3Null() Then row.A036_A_予備3 = ""
                                        If row.IsA037_A_予備4Null() Then row.A037_A_予備4 = ""
                                        If row.IsA038_A_予備5Null() Then row.A038_A_予備5 = ""
                                        If row.IsA039_A_予備6Null() Then row.A039_A_予備6 = ""
                                        If row.IsA040_A_予備7Null() Then row.A040_A_予備7 = ""
                                        If row.IsA041_A_予備8Null() Then row.A041_A_予備8 = ""
                                        If row.IsA042_A_予備9Null() Then row.A042_A_予備9 = ""
                                        If row.IsA043_A_予備10Null() Then row.A043_A_予備10 = ""
                                        If row.IsA044_A_予備11Null() Then row.A044_A_予備11 = ""
                                        If row.IsA045_A_予備12Null() Then row.A045_A_予備12 = ""
                                        If row.IsA046_A_予備13Null() Then row.A046_A_予備13 = ""
                                        If row.IsA047_A_予備14Null() Then row.A047_A_予備14 = ""
                                        If row.IsA048_A_予備15Null() Then row.A048_A_予備15 = ""
                                        If row.IsA049_A_予備16Null() Then row.A049_A_予備16 = ""
                                        If row.IsM010_基礎単価_賃料地域補正Null() Then row.M010_基礎単価_賃料地域補正 = ""
                                        If row.IsM011_基礎単価_亜熱帯補正Null() Then row.M011_基礎単価_亜熱帯補正 = ""
                                        If row.IsM012_基礎単価_冬期補正Null() Then row.M012_基礎単価_冬期補正 = ""
                                        If row.IsM013_基礎単価_通勤補正Null() Then row.M013_基礎単価_通勤補正 = ""
                                        If row.IsM014_基礎単価_機械賃貸長期割引Null() Then row.M014_基礎単価_機械賃貸長期割引 = ""
                                        If row.IsM015_M_予備1Null() Then row.M015_M_予備1 = ""
                                        If row.IsM020_損料単価_風浪海域補正Null() Then row.M020_損料単価_風浪海域補正 = ""
                                        If row.IsM021_損料単価_豪雪補正Null() Then row.M021_損料単価_豪雪補正 = ""
                                        If row.IsM022_M_予備2Null() Then row.M022_M_予備2 = ""
                                        If row.IsM023_M_予備3Null() Then row.M023_M_予備3 = ""
                                        If row.IsM024_M_予備4Null() Then row.M024_M_予備4 = ""
                                        If row.IsM025_M_予備5Null() Then row.M025_M_予備5 = ""
                                        If row.IsM030_機械運転_港湾船舶供用ランクNull() Then row.M030_機械運転_港湾船舶供用ランク = ""
                                        If row.IsM031_M_予備6Null() Then row.M031_M_予備6 = ""
                                        If row.IsM032_M_予備7Null() Then row.M032_M_予備7 = ""
                                        If row.IsM033_労務費一括割増Null() Then row.M033_労務費一括割増 = ""
                                        If row.IsM034_機械損料一括補正Null() Then row.M034_機械損料一括補正 = ""
                                        If row.IsM035_M_予備8Null() Then row.M035_M_予備8 = ""
                                        If row.IsM100_基礎単価01位Null() Then row.M100_基礎単価01位 = ""
                                        If row.IsM101_基礎単価02位Null() Then row.M101_基礎単価02位 = ""
                                        If row.IsM102_基礎単価03位Null() Then row.M102_基礎単価03位 = ""
                                        If row.IsM103_基礎単価04位Null() Then row.M103_基礎単価04位 = ""
                                        If row.IsM104_基礎単価05位Null() Then row.M104_基礎単価05位 = ""
                                        If row.IsM105_基礎単価06位Null() Then row.M105_基礎単価06位 = ""
                                        If row.IsM106_基礎単価07位Null() Then row.M106_基礎単価07位 = ""
                                        If row.IsM107_基礎単価08位Null() Then row.M107_基礎単価08位 = ""
                                        If row.IsM108_基礎単価09位Null() Then row.M108_基礎単価09位 = ""
                                        If row.IsM109_基礎単価10位Null() Then row.M109_基礎単価10位 = ""
                                        If row.IsM110_基礎単価11位Null() Then row.M110_基礎単価11位 = ""
                                        If row.IsM111_基礎単価12位Null() Then row.M111_基礎単価12位 = ""
                                        If row.IsM112_基礎単価13位Null() Then row.M112_基礎単価13位 = ""
                                        If row.IsM113_基礎単価14位Null() Then row.M113_基礎単価14位 = ""
                                        If row.IsM114_基礎単価15位Null() Then row.M114_基礎単価15位 = ""
                                        If row.IsM115_基礎単価16位Null() Then row.M115_基礎単価16位 = ""
                                        If row.IsM116_基礎単価17位Null() Then row.M116_基礎単価17位 = ""
                                        If row.IsM117_基礎単価18位Null() Then row.M117_基礎単価18位 = ""
                                        If row.IsM118_基礎単価19位Null() Then row.M118_基礎単価19位 = ""
                                        If row.IsM119_基礎単価20位Null() Then row.M119_基礎単価20位 = ""
                                        If row.IsM150_損料単価01位Null() Then row.M150_損料単価01位 = ""
                                        If row.IsM151_損料単価02位Null() Then row.M151_損料単価02位 = ""
                                        If row.IsM152_損料単価03位Null() Then row.M152_損料単価03位 = ""
                                        If row.IsM153_損料単価04位Null() Then row.M153_損料単価04位 = ""
                                        If row.IsM154_損料単価05位Null() Then row.M154_損料単価05位 = ""
                                        If row.IsM155_損料単価06位Null() Then row.M155_損料単価06位 = ""
                                        If row.IsM156_損料単価07位Null() Then row.M156_損料単価07位 = ""
                                        If row.IsM157_損料単価08位Null() Then row.M157_損料単価08位 = ""
                                        If row.IsM158_損料単価09位Null() Then row.M158_損料単価09位 = ""
                                        If row.IsM159_損料単価10位Null() Then row.M159_損料単価10位 = ""
                                        ' The numeric S columns get 0 instead of NULL. They are
                                        ' later passed to UpdateQuery as Decimal through CDec.
                                        If row.IsS010_率掛処理_PercentNull() Then row.S010_率掛処理_Percent = 0.0F
                                        If row.IsS020_労務補正_時間外Null() Then row.S020_労務補正_時間外 = 0.0F
                                        If row.IsS021_労務補正_深夜Null() Then row.S021_労務補正_深夜 = 0.0F
                                        If row.IsS022_労務補正_休日Null() Then row.S022_労務補正_休日 = 0.0F
                                        If row.IsS023_S_予備1Null() Then row.S023_S_予備1 = 0.0F
                                        If row.IsS024_S_予備2Null() Then row.S024_S_予備2 = 0.0F
                                        If row.IsS030_率掛処理_材料Null() Then row.S030_率掛処理_材料 = 0.0F
                                        If row.IsS031_率掛処理_労務費Null() Then row.S031_率掛処理_労務費 = 0.0F
                                        If row.IsS032_率掛処理_経費Null() Then row.S032_率掛処理_経費 = 0.0F
                                        If row.IsS033_率掛処理_損料Null() Then row.S033_率掛処理_損料 = 0.0F
                                        If row.IsS034_率掛処理_市場単価Null() Then row.S034_率掛処理_市場単価 = 0.0F
                                        If row.IsS035_率掛処理_実行単価Null() Then row.S035_率掛処理_実行単価 = 0.0F
                                        If row.IsS036_S_予備3Null() Then row.S036_S_予備3 = 0.0F
                                        If row.IsS037_S_予備4Null() Then row.S037_S_予備4 = 0.0F
                                        If row.IsS038_S_予備5Null() Then row.S038_S_予備5 = 0.0F
                                        If row.IsS039_S_予備6Null() Then row.S039_S_予備6 = 0.0F
                                        If row.IsM900_M_予備9Null() Then row.M900_M_予備9 = ""
                                        ' Writes the row again, this time with NULLs replaced, so
                                        ' the stored row holds "" or 0 in those columns. The key
                                        ' columns appear twice, first among the values and then at
                                        ' the end as the keys of the row to update. The arguments
                                        ' are matched to the query by position only.
                                        ta231.UpdateQuery(row.L000_設計書No, row.L001_積算No, row.A010_経費近接項目_子設計書基本情報_子設計書番号, row.A011_経費区分名称_子設計書基本情報_事業名称タイトル, row.A012_経費区分規格_子設計書基本情報_工事名称タイトル, row.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル, row.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名, row.A015_単価パターン名称_子設計書基本情報_事業者名, row.A016_県別仕様区分_子設計書基本情報_事業名称, row.A017_予備_子設計書基本情報_工事名称1, row.A018_予備_子設計書基本情報_工事名称2, row.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1, row.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2, row.A021_単価表_明細数量端数処理2_機械運転, row.A022_単価表_明細数量端数処理3_基礎単価_材料費, row.A023_単価表_明細数量端数処理4_基礎単価_労務, row.A024_単価表_明細数量端数処理5_基礎単価_経費, row.A025_単価表_明細数量端数処理6_基礎単価_損料単価, row.A026_単価表_明細数量端数処理7_基礎単価_市場単価, row.A027_単価表_明細数量端数処理8_基礎単価_実行単価, row.A028_単価表_明細数量端数処理9_損料単価, row.A029_A_予備1, row.A030_機械運転_明細数量端数処理1_損料, row.A031_機械運転_明細数量端数処理2_燃料, row.A032_機械運転_明細数量端数処理3_損耗費, row.A033_機械運転_明細数量端数処理4_賃料, row.A034_機械運転_明細数量端数処理5_労務費, row.A035_A_予備2, row.A036_A_予備3, row.A037_A_予備4, row.A038_A_予備5, row.A039_A_予備6, row.A040_A_予備7, row.A041_A_予備8, row.A042_A_予備9, row.A043_A_予備10, row.A044_A_予備11, row.A045_A_予備12, row.A046_A_予備13, row.A047_A_予備14, row.A048_A_予備15, row.A049_A_予備16, row.M010_基礎単価_賃料地域補正, row.M011_基礎単価_亜熱帯補正, row.M012_基礎単価_冬期補正, row.M013_基礎単価_通勤補正, row.M014_基礎単価_機械賃貸長期割引, row.M015_M_予備1, row.M020_損料単価_風浪海域補正, row.M021_損料単価_豪雪補正, row.M022_M_予備2, row.M023_M_予備3, row.M024_M_予備4, row.M025_M_予備5, row.M030_機械運転_港湾船舶供用ランク, row.M031_M_予備6, row.M032_M_予備7, row.M033_労務費一括割増, row.M034_機械損料一括補正, row.M035_M_予備8, row.M100_基礎単価01位, row.M101_基礎単価02位, row.M102_基礎単価03位, row.M103_基礎単価04位, row.M104_基礎単価05位, row.M105_基礎単価06位, row.M106_基礎単価07位, row.M107_基礎単価08位, row.M108_基礎単価09位, row.M109_基礎単価10位, row.M110_基礎単価11位, row.M111_基礎単価12位, row.M112_基礎単価13位, row.M113_基礎単価14位, row.M114_基礎単価15位, row.M115_基礎単価16位, row.M116_基礎単価17位, row.M117_基礎単価18位, row.M118_基礎単価19位, row.M119_基礎単価20位, row.M150_損料単価01位, row.M151_損料単価02位, row.M152_損料単価03位, row.M153_損料単価04位, row.M154_損料単価05位, row.M155_損料単価06位, row.M156_損料単価07位, row.M157_損料単価08位, row.M158_損料単価09位, row.M159_損料単価10位, CDec(row.S010_率掛処理_Percent), CDec(row.S020_労務補正_時間外), CDec(row.S021_労務補正_深夜), CDec(row.S022_労務補正_休日), CDec(row.S023_S_予備1), CDec(row.S024_S_予備2), CDec(row.S030_率掛処理_材料), CDec(row.S031_率掛処理_労務費), CDec(row.S032_率掛処理_経費), CDec(row.S033_率掛処理_損料), CDec(row.S034_率掛処理_市場単価), CDec(row.S035_率掛処理_実行単価), CDec(row.S036_S_予備3), CDec(row.S037_S_予備4), CDec(row.S038_S_予備5), CDec(row.S039_S_予備6), row.M900_M_予備9, row.L000_設計書No, row.L001_積算No)
                                    End If
                                Next
                            End If
                            ' Commit is reached only after T230, the T231 Update and every rewrite
                            ' have succeeded. Nothing is committed partway through.
                            tran.Commit()
                        Catch ex As Exception
                            ' Rollback undoes the database writes of both tables. The changes
                            ' already accepted in ds_User during Update are not restored, so those
                            ' rows no longer show as pending.
                            tran.Rollback()
                            Throw
                        End Try
                    Finally
                        ' The transaction is disposed whether it was committed or rolled back.
                        tran.Dispose()
                        tran = Nothing
                    End Try
                Catch ex As Exception
                    Throw
                End Try
            Finally
                ' The connection is closed on every path, including when Open itself failed.
                cn.Close()
            End Try
            blnResult = True
        Catch ex As Exception
            ' Failures from any step, including a rollback that was rethrown, reach the caller as
            ' an ApplicationException carrying only the message.
            Throw New ApplicationException(ex.Message)
        End Try
        Return blnResult
    End Function
#End Region

End Class
