' Writes the design-sheet DataSet's T031 and T040 tables back to the database through their typed
' table adapters. Each method first takes a snapshot of the pending changes with GetChanges and
' lets the adapter's Update push them. It then walks the live table again and picks out only rows
' whose key appears in the snapshot. For each of those it replaces null columns with empty strings
' or zeros and writes every column once more. T031 does that second write row by row through the
' adapter's UpdateQuery, while T040 builds command text per row and runs it inside one OleDb
' transaction, reporting progress every thousand rows.
Imports System.Data.OleDb

Partial Public Class DataManager_Sekkeisyo
    Inherits DataManager_Base

#Region "Update"
    ''' <summary>
    ''' Returns True whenever it returns at all; failures surface only as an ApplicationException.
    ''' When the set has no pending changes, nothing is written and True is still returned. The
    ''' caller's rows are changed in place, because null columns are overwritten before the second
    ''' write.
    ''' </summary>
    Public Function T031_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        '-----------------------------------------------------------------------
        '[機  能]    子設計書　設計書基本情報Oracle から Access へ更新する
        '           
        '           
        '[戻り値]    
        '[機  能]    
        '[引  数]    ds_Sekkeisyo:設計書
        '[備  考]    
        '-----------------------------------------------------------------------
        Try
            Dim T031TableAdapter As New DataSet_SekkeisyoTableAdapters.T031TableAdapter
            ' Points the adapter at the manager's _strConnectionString. This must happen before
            ' any adapter call opens the connection.
            T031TableAdapter.Connection.ConnectionString = _strConnectionString
            Dim ds As New DataSet
            ' GetChanges returns a copy holding only added, modified and deleted rows, or Nothing
            ' when no table in the set has changes. The copy is taken before Update below, so it
            ' still records which rows were pending after the adapter marks them unchanged in the
            ' original table.
            ds = ds_Sekkeisyo.GetChanges
            If ds IsNot Nothing Then

                ' Sends the pending inserts, updates and deletes of T031 with the adapter's own
                ' commands. Under the default DataAdapter settings the rows are accepted
                ' afterwards and deleted rows leave the table, so the loop below sees only
                ' surviving rows.
                T031TableAdapter.Update(ds_Sekkeisyo.T031)

                ' Visits every row of the live table, but only rows found in the snapshot get the
                ' second write. The snapshot spans all tables of the set, so ds can be non-null
                ' while holding no T031 rows, and then nothing matches here.
                For Each dr As DataSet_Sekkeisyo.T031Row In ds_Sekkeisyo.T031.Rows

                    ' Rows.Find matches by position against the table's primary key, so this array
                    ' must follow that key's column order, L000 then L001. For example, a row with
                    ' 設計書No 5 and 積算No 2 is looked up as {5, 2}.
                    Dim aryKey(1) As Object
                    aryKey(0) = dr.L000_設計書No
                    aryKey(1) = dr.L001_積算No
                    If ds.Tables("T031").Rows.Find(aryKey) IsNot Nothing Then
                        ' Typed-row getters throw by default when the column holds DBNull, so each
                        ' nullable column is filled before being read for UpdateQuery. Text
                        ' columns get "". These assignments land on the caller's row, which
                        ' afterwards holds "" where it held null.
                        If dr.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then dr.A010_経費近接項目_子設計書基本情報_子設計書番号 = ""
                        If dr.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull Then dr.A011_経費区分名称_子設計書基本情報_事業名称タイトル = ""
                        If dr.IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull Then dr.A012_経費区分規格_子設計書基本情報_工事名称タイトル = ""
                        If dr.IsA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルNull Then dr.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル = ""
                        If dr.IsA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Null Then dr.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 = ""
                        If dr.IsA015_単価パターン名称_子設計書基本情報_事業者名Null Then dr.A015_単価パターン名称_子設計書基本情報_事業者名 = ""
                        If dr.IsA016_県別仕様区分_子設計書基本情報_事業名称Null Then dr.A016_県別仕様区分_子設計書基本情報_事業名称 = ""
                        If dr.IsA017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1Null Then dr.A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1 = ""
                        If dr.IsA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Null Then dr.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = ""
                        If dr.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null Then dr.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
                        If dr.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null Then dr.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
                        If dr.IsA021_単価表_明細数量端数処理2_機械運転Null Then dr.A021_単価表_明細数量端数処理2_機械運転 = ""
                        If dr.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null Then dr.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
                        If dr.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null Then dr.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
                        If dr.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null Then dr.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
                        If dr.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null Then dr.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
                        If dr.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null Then dr.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
                        If dr.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null Then dr.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
                        If dr.IsA028_単価表_明細数量端数処理9_損料単価Null Then dr.A028_単価表_明細数量端数処理9_損料単価 = ""
                        If dr.IsA029_A_予備1Null Then dr.A029_A_予備1 = ""
                        If dr.IsA030_機械運転_明細数量端数処理1_損料Null Then dr.A030_機械運転_明細数量端数処理1_損料 = ""
                        If dr.IsA031_機械運転_明細数量端数処理2_燃料Null Then dr.A031_機械運転_明細数量端数処理2_燃料 = ""
                        If dr.IsA032_機械運転_明細数量端数処理3_損耗費Null Then dr.A032_機械運転_明細数量端数処理3_損耗費 = ""
                        If dr.IsA033_機械運転_明細数量端数処理4_賃料Null Then dr.A033_機械運転_明細数量端数処理4_賃料 = ""
                        If dr.IsA034_機械運転_明細数量端数処理5_労務費Null Then dr.A034_機械運転_明細数量端数処理5_労務費 = ""
                        If dr.IsA035_A_予備2Null Then dr.A035_A_予備2 = ""
                        If dr.IsA036_A_予備3Null Then dr.A036_A_予備3 = ""
                        If dr.IsA037_A_予備4Null Then dr.A037_A_予備4 = ""
                        If dr.IsA038_労務補正の端数処理Null Then dr.A038_労務補正の端数処理 = ""
                        If dr.IsA039_A_予備5Null Then dr.A039_A_予備5 = ""
                        If dr.IsA040_A_予備6Null Then dr.A040_A_予備6 = ""
                        If dr.IsA041_A_予備7Null Then dr.A041_A_予備7 = ""
                        If dr.IsA042_A_予備8Null Then dr.A042_A_予備8 = ""
                        If dr.IsA043_A_予備9Null Then dr.A043_A_予備9 = ""
                        If dr.IsA044_A_予備10Null Then dr.A044_A_予備10 = ""
                        If dr.IsA045_A_予備11Null Then dr.A045_A_予備11 = ""
                        If dr.IsA046_A_予備12Null Then dr.A046_A_予備12 = ""
                        If dr.IsA047_A_予備13Null Then dr.A047_A_予備13 = ""
                        If dr.IsA048_A_予備14Null Then dr.A048_A_予備14 = ""
                        If dr.IsA049_A_予備15Null Then dr.A049_A_予備15 = ""
                        If dr.IsM010_基礎単価_賃料地域補正Null Then dr.M010_基礎単価_賃料地域補正 = ""
                        If dr.IsM011_基礎単価_亜熱帯補正Null Then dr.M011_基礎単価_亜熱帯補正 = ""
                        If dr.IsM012_基礎単価_冬期補正Null Then dr.M012_基礎単価_冬期補正 = ""
                        If dr.IsM013_基礎単価_通勤補正Null Then dr.M013_基礎単価_通勤補正 = ""
                        If dr.IsM014_基礎単価_機械賃貸長期割引Null Then dr.M014_基礎単価_機械賃貸長期割引 = ""
                        If dr.IsM015_M_予備1Null Then dr.M015_M_予備1 = ""
                        If dr.IsM020_損料単価_風浪海域補正Null Then dr.M020_損料単価_風浪海域補正 = ""
                        If dr.IsM021_損料単価_豪雪補正Null Then dr.M021_損料単価_豪雪補正 = ""
                        If dr.IsM022_M_予備2Null Then dr.M022_M_予備2 = ""
                        If dr.IsM023_M_予備3Null Then dr.M023_M_予備3 = ""
                        If dr.IsM024_M_予備4Null Then dr.M024_M_予備4 = ""
                        If dr.IsM025_M_予備5Null Then dr.M025_M_予備5 = ""
                        If dr.IsM030_機械運転_港湾船舶供用ランクNull Then dr.M030_機械運転_港湾船舶供用ランク = ""
                        If dr.IsM031_端数処理_集計Null Then dr.M031_端数処理_集計 = ""
                        If dr.IsM032_M_予備6Null Then dr.M032_M_予備6 = ""
                        If dr.IsM033_労務費一括割増Null Then dr.M033_労務費一括割増 = ""
                        If dr.IsM034_機械損料一括補正Null Then dr.M034_機械損料一括補正 = ""
                        If dr.IsM035_M_予備7Null Then dr.M035_M_予備7 = ""
                        If dr.IsM100_基礎単価01位Null Then dr.M100_基礎単価01位 = ""
                        If dr.IsM101_基礎単価02位Null Then dr.M101_基礎単価02位 = ""
                        If dr.IsM102_基礎単価03位Null Then dr.M102_基礎単価03位 = ""
                        If dr.IsM103_基礎単価04位Null Then dr.M103_基礎単価04位 = ""
                        If dr.IsM104_基礎単価05位Null Then dr.M104_基礎単価05位 = ""
                        If dr.IsM105_基礎単価06位Null Then dr.M105_基礎単価06位 = ""
                        If dr.IsM106_基礎単価07位Null Then dr.M106_基礎単価07位 = ""
                        If dr.IsM107_基礎単価08位Null Then dr.M107_基礎単価08位 = ""
                        If dr.IsM108_基礎単価09位Null Then dr.M108_基礎単価09位 = ""
                        If dr.IsM109_基礎単価10位Null Then dr.M109_基礎単価10位 = ""
                        If dr.IsM110_基礎単価11位Null Then dr.M110_基礎単価11位 = ""
                        If dr.IsM111_基礎単価12位Null Then dr.M111_基礎単価12位 = ""
                        If dr.IsM112_基礎単価13位Null Then dr.M112_基礎単価13位 = ""
                        If dr.IsM113_基礎単価14位Null Then dr.M113_基礎単価14位 = ""
                        If dr.IsM114_基礎単価15位Null Then dr.M114_基礎単価15位 = ""
                        If dr.IsM115_基礎単価16位Null Then dr.M115_基礎単価16位 = ""
                        If dr.IsM116_基礎単価17位Null Then dr.M116_基礎単価17位 = ""
                        If dr.IsM117_基礎単価18位Null Then dr.M117_基礎単価18位 = ""
                        If dr.IsM118_基礎単価19位Null Then dr.M118_基礎単価19位 = ""
                        If dr.IsM119_基礎単価20位Null Then dr.M119_基礎単価20位 = ""
                        If dr.IsM150_損料単価01位Null Then dr.M150_損料単価01位 = ""
                        If dr.IsM151_損料単価02位Null Then dr.M151_損料単価02位 = ""
                        If dr.IsM152_損料単価03位Null Then dr.M152_損料単価03位 = ""
                        If dr.IsM153_損料単価04位Null Then dr.M153_損料単価04位 = ""
                        If dr.IsM154_損料単価05位Null Then dr.M154_損料単価05位 = ""
                        If dr.IsM155_損料単価06位Null Then dr.M155_損料単価06位 = ""
                        If dr.IsM156_損料単価07位Null Then dr.M156_損料単価07位 = ""
                        If dr.IsM157_損料単価08位Null Then dr.M157_損料単価08位 = ""
                        If dr.IsM158_損料単価09位Null Then dr.M158_損料単価09位 = ""
                        If dr.IsM159_損料単価10位Null Then dr.M159_損料単価10位 = ""
                        ' From here the S columns are numeric and receive 0 instead of "".
                        If dr.IsS010_率掛処理_PercentNull Then dr.S010_率掛処理_Percent = 0
                        If dr.IsS020_労務補正_時間外Null Then dr.S020_労務補正_時間外 = 0
                        If dr.IsS021_労務補正_深夜Null Then dr.S021_労務補正_深夜 = 0
                        If dr.IsS022_労務補正_休日Null Then dr.S022_労務補正_休日 = 0
                        If dr.IsS023_S_予備1Null Then dr.S023_S_予備1 = 0
                        If dr.IsS024_S_予備2Null Then dr.S024_S_予備2 = 0
                        If dr.IsS030_率掛処理_材料Null Then dr.S030_率掛処理_材料 = 0
                        If dr.IsS031_率掛処理_労務費Null Then dr.S031_率掛処理_労務費 = 0
                        If dr.IsS032_率掛処理_経費Null Then dr.S032_率掛処理_経費 = 0
                        If dr.IsS033_率掛処理_損料Null Then dr.S033_率掛処理_損料 = 0
                        If dr.IsS034_率掛処理_市場単価Null Then dr.S034_率掛処理_市場単価 = 0
                        If dr.IsS035_率掛処理_実行単価Null Then dr.S035_率掛処理_実行単価 = 0
                        If dr.IsS036_S_予備3Null Then dr.S036_S_予備3 = 0
                        If dr.IsS037_S_予備4Null Then dr.S037_S_予備4 = 0
                        If dr.IsS038_S_予備5Null Then dr.S038_S_予備5 = 0
                        If dr.IsS039_S_予備6Null Then dr.S039_S_予備6 = 0
                        ' M900 is a text column again and takes "".
                        If dr.IsM900_M_予備8Null Then dr.M900_M_予備8 = ""

                        ' The key is passed both first and last, and the data columns in between
                        ' follow the query's parameter order. Any change to that parameter list
                        ' must keep the order and both key pairs in step. A row just inserted by
                        ' Update above is written again here with its null-free values.
                        T031TableAdapter.UpdateQuery(
                            dr.L000_設計書No,
                            dr.L001_積算No,
                            dr.A010_経費近接項目_子設計書基本情報_子設計書番号,
                            dr.A011_経費区分名称_子設計書基本情報_事業名称タイトル,
                            dr.A012_経費区分規格_子設計書基本情報_工事名称タイトル,
                            dr.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル,
                            dr.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名,
                            dr.A015_単価パターン名称_子設計書基本情報_事業者名,
                            dr.A016_県別仕様区分_子設計書基本情報_事業名称,
                            dr.A017_近接計算_直接工事費端数指定_子設計書基本情報_工事名称1,
                            dr.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2,
                            dr.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1,
                            dr.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2,
                            dr.A021_単価表_明細数量端数処理2_機械運転,
                            dr.A022_単価表_明細数量端数処理3_基礎単価_材料費,
                            dr.A023_単価表_明細数量端数処理4_基礎単価_労務,
                            dr.A024_単価表_明細数量端数処理5_基礎単価_経費,
                            dr.A025_単価表_明細数量端数処理6_基礎単価_損料単価,
                            dr.A026_単価表_明細数量端数処理7_基礎単価_市場単価,
                            dr.A027_単価表_明細数量端数処理8_基礎単価_実行単価,
                            dr.A028_単価表_明細数量端数処理9_損料単価,
                            dr.A029_A_予備1,
                            dr.A030_機械運転_明細数量端数処理1_損料,
                            dr.A031_機械運転_明細数量端数処理2_燃料,
                            dr.A032_機械運転_明細数量端数処理3_損耗費,
                            dr.A033_機械運転_明細数量端数処理4_賃料,
                            dr.A034_機械運転_明細数量端数処理5_労務費,
                            dr.A035_A_予備2,
                            dr.A036_A_予備3,
                            dr.A037_A_予備4,
                            dr.A038_労務補正の端数処理,
                            dr.A039_A_予備5,
                            dr.A040_A_予備6,
                            dr.A041_A_予備7,
                            dr.A042_A_予備8,
                            dr.A043_A_予備9,
                            dr.A044_A_予備10,
                            dr.A045_A_予備11,
                            dr.A046_A_予備12,
                            dr.A047_A_予備13,
                            dr.A048_A_予備14,
                            dr.A049_A_予備15,
                            dr.M010_基礎単価_賃料地域補正,
                            dr.M011_基礎単価_亜熱帯補正,
                            dr.M012_基礎単価_冬期補正,
                            dr.M013_基礎単価_通勤補正,
                            dr.M014_基礎単価_機械賃貸長期割引,
                            dr.M015_M_予備1,
                            dr.M020_損料単価_風浪海域補正,
                            dr.M021_損料単価_豪雪補正,
                            dr.M022_M_予備2,
                            dr.M023_M_予備3,
                            dr.M024_M_予備4,
                            dr.M025_M_予備5,
                            dr.M030_機械運転_港湾船舶供用ランク,
                            dr.M031_端数処理_集計,
                            dr.M032_M_予備6,
                            dr.M033_労務費一括割増,
                            dr.M034_機械損料一括補正,
                            dr.M035_M_予備7,
                            dr.M100_基礎単価01位,
                            dr.M101_基礎単価02位,
                            dr.M102_基礎単価03位,
                            dr.M103_基礎単価04位,
                            dr.M104_基礎単価05位,
                            dr.M105_基礎単価06位,
                            dr.M106_基礎単価07位,
                            dr.M107_基礎単価08位,
                            dr.M108_基礎単価09位,
                            dr.M109_基礎単価10位,
                            dr.M110_基礎単価11位,
                            dr.M111_基礎単価12位,
                            dr.M112_基礎単価13位,
                            dr.M113_基礎単価14位,
                            dr.M114_基礎単価15位,
                            dr.M115_基礎単価16位,
                            dr.M116_基礎単価17位,
                            dr.M117_基礎単価18位,
                            dr.M118_基礎単価19位,
                            dr.M119_基礎単価20位,
                            dr.M150_損料単価01位,
                            dr.M151_損料単価02位,
                            dr.M152_損料単価03位,
                            dr.M153_損料単価04位,
                            dr.M154_損料単価05位,
                            dr.M155_損料単価06位,
                            dr.M156_損料単価07位,
                            dr.M157_損料単価08位,
                            dr.M158_損料単価09位,
                            dr.M159_損料単価10位,
                            dr.S010_率掛処理_Percent,
                            dr.S020_労務補正_時間外,
                            dr.S021_労務補正_深夜,
                            dr.S022_労務補正_休日,
                            dr.S023_S_予備1,
                            dr.S024_S_予備2,
                            dr.S030_率掛処理_材料,
                            dr.S031_率掛処理_労務費,
                            dr.S032_率掛処理_経費,
                            dr.S033_率掛処理_損料,
                            dr.S034_率掛処理_市場単価,
                            dr.S035_率掛処理_実行単価,
                            dr.S036_S_予備3,
                            dr.S037_S_予備4,
                            dr.S038_S_予備5,
                            dr.S039_S_予備6,
                            dr.M900_M_予備8,
                            dr.L000_設計書No,
                            dr.L001_積算No
                        )
                    End If
                Next
            End If

            ' Reached after the loop, or directly when GetChanges returned Nothing.
            Return True

        Catch ex As Exception
            ' Only the message survives; the original exception type and stack trace do not reach
            ' the caller.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Follows the same snapshot-then-rewrite steps as T031_Update, but the per-row writes share
    ''' one OleDb transaction. Either all per-row commands commit or none do, and the first row
    ''' whose command affects no record aborts the whole batch.
    ''' </summary>
    Public Function T040_Update(ds_Sekkeisyo As DataSet_Sekkeisyo) As Boolean
        '-----------------------------------------------------------------------
        '[機  能]    子設計書　調整項目明細 Oracle から MDB　へ更新する
        '           
        '           
        '[戻り値]    
        '[機  能]    
        '[引  数]    ds_Sekkeisyo:設計書
        '[備  考]    
        '-----------------------------------------------------------------------
        Try
            Dim T040TableAdapter As New DataSet_SekkeisyoTableAdapters.T040TableAdapter
            ' As in T031_Update, the connection string must be set while the connection is still
            ' closed.
            T040TableAdapter.Connection.ConnectionString = _strConnectionString
            Dim ds As New DataSet
            ' Taken before Update so the pending rows can still be identified by key once the
            ' adapter has accepted them.
            ds = ds_Sekkeisyo.GetChanges
            If ds IsNot Nothing Then

                '２．更新処理()

                '２．２．Transaction処理
                T040TableAdapter.Update(ds_Sekkeisyo.T040)

                ' The returned table is discarded. The call runs while the connection is still
                ' closed, so the generated adapter opens and closes the connection itself.
                T040TableAdapter.GetDataBy_L000_L001_L002(-1, -1, -1)

                '2.2.2.コネクション　Open
                Dim O_CON As OleDbConnection = CType(T040TableAdapter.Connection, OleDbConnection)

                ' Opened explicitly so the connection stays open across all per-row commands.
                ' BeginTransaction below needs an open connection.
                O_CON.Open()

                '2.2.3.関数処理()
                Dim O_TRN As OleDbTransaction
                ' The transaction starts only after Update above has already written the changed
                ' rows. A rollback therefore undoes the per-row commands but not those earlier
                ' adapter writes.
                O_TRN = O_CON.BeginTransaction()

                Try
                    ' OleDb will not run a command on a connection with a pending transaction
                    ' unless the command carries that transaction, so the adapter is given it
                    ' here.
                    T040TableAdapter.Transaction = O_TRN

                    '2.2.5.更新IDbCommand作成
                    Dim cmd As OleDbCommand = GetUpdateCommand(T040TableAdapter.Adapter)

                    ' i counts every visited row, including rows skipped below, so progress
                    ' reflects position in the whole table rather than rows written.
                    Dim i As Integer = 0
                    For Each dr As Data.DataRow In ds_Sekkeisyo.T040.Rows
                        i += 1
                        ' Fires only on each 1000th row. With 3000 rows it reports 33 at row 1000
                        ' (1000 / 3000 * 100 = 33.3), 67 at row 2000 and 100 at row 3000. A table
                        ' under 1000 rows raises no event. VB's / is floating division, so the
                        ' ratio is not truncated before multiplying, and CInt rounds to the
                        ' nearest integer.
                        If i Mod 1000 = 0 Then
                            RaiseEvent Update_ProgressChanged(CInt(i / ds_Sekkeisyo.T040.Count * 100))
                        End If

                        Dim drT040 As DataSet_Sekkeisyo.T040Row
                        ' Rows of the typed T040 table are T040Row instances, so this cast gives
                        ' access to the typed columns and their IsNull checks.
                        drT040 = CType(dr, DataSet_Sekkeisyo.T040Row)

                        ' Three-part key in primary-key order L000, L001, L002. Find throws if the
                        ' snapshot's T040 lacks a matching three-column key.
                        Dim aryKey(2) As Object
                        aryKey(0) = drT040.L000_設計書No
                        aryKey(1) = drT040.L001_積算No
                        aryKey(2) = drT040.L002_階層ID
                        If ds.Tables("T040").Rows.Find(aryKey) IsNot Nothing Then
                            If drT040.IsA050_総括表用単位Null Then drT040.A050_総括表用単位 = ""
                            If drT040.IsA051_明細メモNull Then drT040.A051_明細メモ = ""
                            If drT040.IsA052_低入札用数量Null Then drT040.A052_低入札用数量 = ""
                            If drT040.IsA053_低入札用単価Null Then drT040.A053_低入札用単価 = ""
                            If drT040.IsC050_総括表用数量Null Then drT040.C050_総括表用数量 = 0
                            If drT040.IsC051_単位当り_ユニットプライスNull Then drT040.C051_単位当り_ユニットプライス = 0
                            If drT040.IsC052_共通仮設費率額_ユニットプライスNull Then drT040.C052_共通仮設費率額_ユニットプライス = 0
                            If drT040.IsC053_現場管理費率額_ユニットプライスNull Then drT040.C053_現場管理費率額_ユニットプライス = 0
                            ' CType gives the literal the column's Short type. With this fill a
                            ' null flag is stored as 0.
                            If drT040.IsI050_率掛処理_0_設定しない_1_対象にする_2_対象にしないNull Then drT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = CType(0, Short)
                            If drT040.IsI051_率掛処理_明細の設定_対象にする_対象にしないNull Then drT040.I051_率掛処理_明細の設定_対象にする_対象にしない = CType(0, Short)
                            If drT040.IsI052_率掛処理区分Null Then drT040.I052_率掛処理区分 = CType(0, Short)
                            If drT040.IsI053_諸経費_設定する_しないNull Then drT040.I053_諸経費_設定する_しない = CType(0, Short)
                            If drT040.IsI054_諸経費_明細の設定_対象にする_対象にしないNull Then drT040.I054_諸経費_明細の設定_対象にする_対象にしない = CType(0, Short)
                            If drT040.IsI055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方Null Then drT040.I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方 = CType(0, Short)
                            If drT040.IsC060_日当施工数量Null Then drT040.C060_日当施工数量 = CType(0, Decimal)
                            If drT040.IsC061_施工日数Null Then drT040.C061_施工日数 = CType(0, Decimal)
                            If drT040.IsC062_施工日数_編集Null Then drT040.C062_施工日数_編集 = CType(0, Decimal)
                            If drT040.IsC063_施工日数補正率Null Then drT040.C063_施工日数補正率 = CType(0, Decimal)
                            If drT040.IsC064_補正後施工日数Null Then drT040.C064_補正後施工日数 = CType(0, Decimal)
                            If drT040.IsC065_誘導員配置人数Null Then drT040.C065_誘導員配置人数 = CType(0, Decimal)
                            If drT040.IsS010_率掛処理_PercentNull Then drT040.S010_率掛処理_Percent = 0
                            If drT040.IsS030_率掛処理_材料Null Then drT040.S030_率掛処理_材料 = 0
                            If drT040.IsS031_率掛処理_労務費Null Then drT040.S031_率掛処理_労務費 = 0
                            If drT040.IsS032_率掛処理_経費Null Then drT040.S032_率掛処理_経費 = 0
                            If drT040.IsS033_率掛処理_損料Null Then drT040.S033_率掛処理_損料 = 0
                            If drT040.IsS034_率掛処理_市場単価Null Then drT040.S034_率掛処理_市場単価 = 0
                            If drT040.IsS035_率掛処理_実行単価Null Then drT040.S035_率掛処理_実行単価 = 0
                            If drT040.IsS036_共通仮設費率_ユニットプライスNull Then drT040.S036_共通仮設費率_ユニットプライス = 0
                            If drT040.IsS037_現場管理費率_ユニットプライスNull Then drT040.S037_現場管理費率_ユニットプライス = 0
                            If drT040.IsS038_S_予備1Null Then drT040.S038_S_予備1 = 0
                            If drT040.IsS039_S_予備2Null Then drT040.S039_S_予備2 = 0
                            If drT040.IsM900_M_予備2Null Then drT040.M900_M_予備2 = ""

                            ' A manager built with an empty connection string is created for each
                            ' matched row, and here only its text builder is called.
                            Dim dsSagyo As New DataManager_Sagyo("")
                            ' The row's values are handed to the text builder for table "T040".
                            ' The text it returns replaces cmd's text on every matched row, while
                            ' the same cmd object is reused throughout the loop.
                            cmd.CommandText = dsSagyo.GetKeihiT040UpdateCommandText(
                                "T040",
                                drT040.L000_設計書No,
                                drT040.L001_積算No,
                                drT040.L002_階層ID,
                                drT040.A050_総括表用単位,
                                drT040.A051_明細メモ,
                                drT040.A052_低入札用数量,
                                drT040.A053_低入札用単価,
                                drT040.C050_総括表用数量,
                                drT040.C051_単位当り_ユニットプライス,
                                drT040.C052_共通仮設費率額_ユニットプライス,
                                drT040.C053_現場管理費率額_ユニットプライス,
                                drT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない,
                                drT040.I051_率掛処理_明細の設定_対象にする_対象にしない,
                                drT040.I052_率掛処理区分,
                                drT040.I053_諸経費_設定する_しない,
                                drT040.I054_諸経費_明細の設定_対象にする_対象にしない,
                                drT040.I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方,
                                drT040.C060_日当施工数量,
                                drT040.C061_施工日数,
                                drT040.C062_施工日数_編集,
                                drT040.C063_施工日数補正率,
                                drT040.C064_補正後施工日数,
                                drT040.C065_誘導員配置人数,
                                drT040.S010_率掛処理_Percent,
                                drT040.S030_率掛処理_材料,
                                drT040.S031_率掛処理_労務費,
                                drT040.S032_率掛処理_経費,
                                drT040.S033_率掛処理_損料,
                                drT040.S034_率掛処理_市場単価,
                                drT040.S035_率掛処理_実行単価,
                                drT040.S036_共通仮設費率_ユニットプライス,
                                drT040.S037_現場管理費率_ユニットプライス,
                                drT040.S038_S_予備1,
                                drT040.S039_S_予備2,
                                drT040.M900_M_予備2
                             )
                            ' Set before each execution so the command joins the open transaction;
                            ' OleDb rejects execution on that connection otherwise.
                            cmd.Transaction = O_TRN

                            ' A count of zero means no stored T040 record took the write. This is
                            ' treated as failure, and the throw reaches the inner handler, which
                            ' rolls back every per-row write made so far in the loop.
                            If cmd.ExecuteNonQuery <= 0 Then
                                ' The message names the table, the three key values and the row's
                                ' A011 name so the failing row can be located.
                                Throw New ApplicationException("データの書き込みができませんでした。" & vbCrLf &
                                    String.Format(
                                        "テーブル名={0} ,設計書ID={1} ,積算No={2} ,明細ID={3} ,調整項目明細名={4}",
                                        "T040",
                                        drT040.L000_設計書No,
                                        drT040.L001_積算No,
                                        drT040.L002_階層ID,
                                        drT040.A011_名称))
                            End If
                        End If
                    Next


                    '2.2.4.Transaction完了()
                    O_TRN.Commit()

                    '2.2.6.コネクション　Close()
                    O_CON.Close()

                Catch ex As Exception

                    '2.2.4.Transactionロールバック
                    O_TRN.Rollback()

                    '2.2.6.コネクション　Close()
                    O_CON.Close()

                    ' The caller gets the original message, and the original stack trace is
                    ' not carried. The transaction and connection are already ended
                    ' before the throw.
                    Throw New ApplicationException(ex.Message)
                End Try

            End If

            ' Reached after commit, or directly when GetChanges returned Nothing.
            Return True

        Catch ex As Exception
            ' This handler also catches the exception thrown by the inner handler. In that
            ' case the message is the one carried by that rethrow.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function

#End Region

End Class
