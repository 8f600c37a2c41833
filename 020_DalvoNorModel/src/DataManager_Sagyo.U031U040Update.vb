Option Explicit On

Imports System.Data.SqlClient

Partial Public Class DataManager_Sagyo
    Inherits DataManager_Base

#Region " Custom Upadate (Sagyo Keihi) "

    ''' <summary>
    ''' Writes the pending changes of the U031 table in two passes and returns True; it never
    ''' returns False, so any failure reaches the caller as an ApplicationException. The first pass
    ''' is the adapter's own Update. The second re-sends every changed row through UpdateQuery after
    ''' filling its nulls with defaults. Passing Nothing fails at GetChanges and is reported like
    ''' any other error.
    ''' </summary>
    Public Function U031_Update(ds_Sagyo As DataSet_Sagyo) As Boolean

        Try
            ' A new adapter is built on every call, so none of its connection or command state is
            ' kept between calls.
            Dim sagyoU031 As New DalvoNor.Model.DataSet_SagyoTableAdapters.U031TableAdapter

            ' The adapter is pointed at the connection string held by this manager before any
            ' command runs, and every query below goes through this connection.
            sagyoU031.Connection.ConnectionString = _strConnectionString

            Dim changeData As New DataSet

            ' GetChanges copies only the rows added, modified or deleted since the last
            ' AcceptChanges, across every table of the set, and gives Nothing when no table has
            ' changes. The copy must be taken before the Update below, because Update accepts the
            ' rows and would leave nothing to compare against.
            changeData = ds_Sagyo.GetChanges

            ' The test covers the whole set, not just U031. If only another table changed, the
            ' block still runs, Update finds nothing to send, and Find matches no row, so no
            ' UpdateQuery is issued.
            If changeData IsNot Nothing Then

                ' Update sends added, modified and deleted U031 rows with the adapter's generated
                ' commands and then accepts them. Afterwards ds_Sagyo.U031 holds no deleted rows
                ' and reports every remaining row as unchanged, which is why the snapshot, not the
                ' row state, decides what is re-sent.
                sagyoU031.Update(ds_Sagyo.U031)

                ' Walks every row of the live table, including ones that were not edited; the Find
                ' below narrows the work to the rows present in the snapshot.
                For Each row As DataSet_Sagyo.U031Row In ds_Sagyo.U031.Rows
                    ' Find needs the snapshot's U031 table to carry a primary key of exactly these
                    ' two columns in this order, otherwise it throws. Example: a row with keys (5,
                    ' 2) that was edited before the call is in the snapshot and is re-sent, while
                    ' an untouched row (5, 3) is not found and is skipped.
                    If changeData.Tables("U031").Rows.Find(New Object() {row.L000_設計書No, row.L001_積算No}) IsNot Nothing Then
                        ' A typed row throws when a property whose column holds DBNull is read,
                        ' and UpdateQuery reads every column, so each null is replaced first.
                        ' String columns get "" and the S columns get 0. The defaults are written
                        ' into the row itself, which marks it modified again after Update had
                        ' accepted it, and the database ends up holding "" or 0 where the row held
                        ' null.
                        If row.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then row.A010_経費近接項目_子設計書基本情報_子設計書番号 = ""
                        If row.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull Then row.A011_経費区分名称_子設計書基本情報_事業名称タイトル = ""
                        If row.IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull Then row.A012_経費区分規格_子設計書基本情報_工事名称タイトル = ""
                        If row.IsA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルNull Then row.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル = ""
                        If row.IsA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Null Then row.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 = ""
                        If row.IsA015_単価パターン名称_子設計書基本情報_事業者名Null Then row.A015_単価パターン名称_子設計書基本情報_事業者名 = ""
                        If row.IsA016_県別仕様区分_子設計書基本情報_事業名称Null Then row.A016_県別仕様区分_子設計書基本情報_事業名称 = ""
                        If row.IsA017_予備_子設計書基本情報_工事名称1Null Then row.A017_予備_子設計書基本情報_工事名称1 = ""
                        If row.IsA018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2Null Then row.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2 = ""
                        If row.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null Then row.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
                        If row.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null Then row.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
                        If row.IsA021_単価表_明細数量端数処理2_機械運転Null Then row.A021_単価表_明細数量端数処理2_機械運転 = ""
                        If row.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null Then row.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
                        If row.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null Then row.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
                        If row.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null Then row.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
                        If row.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null Then row.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
                        If row.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null Then row.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
                        If row.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null Then row.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
                        If row.IsA028_単価表_明細数量端数処理9_損料単価Null Then row.A028_単価表_明細数量端数処理9_損料単価 = ""
                        If row.IsA029_A_予備1Null Then row.A029_A_予備1 = ""
                        If row.IsA030_機械運転_明細数量端数処理1_損料Null Then row.A030_機械運転_明細数量端数処理1_損料 = ""
                        If row.IsA031_機械運転_明細数量端数処理2_燃料Null Then row.A031_機械運転_明細数量端数処理2_燃料 = ""
                        If row.IsA032_機械運転_明細数量端数処理3_損耗費Null Then row.A032_機械運転_明細数量端数処理3_損耗費 = ""
                        If row.IsA033_機械運転_明細数量端数処理4_賃料Null Then row.A033_機械運転_明細数量端数処理4_賃料 = ""
                        If row.IsA034_機械運転_明細数量端数処理5_労務費Null Then row.A034_機械運転_明細数量端数処理5_労務費 = ""
                        If row.IsA035_A_予備2Null Then row.A035_A_予備2 = ""
                        If row.IsA036_A_予備3Null Then row.A036_A_予備3 = ""
                        If row.IsA037_A_予備4Null Then row.A037_A_予備4 = ""
                        If row.IsA038_A_予備5Null Then row.A038_A_予備5 = ""
                        If row.IsA039_A_予備6Null Then row.A039_A_予備6 = ""
                        If row.IsA040_A_予備7Null Then row.A040_A_予備7 = ""
                        If row.IsA041_A_予備8Null Then row.A041_A_予備8 = ""
                        If row.IsA042_A_予備9Null Then row.A042_A_予備9 = ""
                        If row.IsA043_A_予備10Null Then row.A043_A_予備10 = ""
                        If row.IsA044_A_予備11Null Then row.A044_A_予備11 = ""
                        If row.IsA045_A_予備12Null Then row.A045_A_予備12 = ""
                        If row.IsA046_A_予備13Null Then row.A046_A_予備13 = ""
                        If row.IsA047_A_予備14Null Then row.A047_A_予備14 = ""
                        If row.IsA048_A_予備15Null Then row.A048_A_予備15 = ""
                        If row.IsA049_A_予備16Null Then row.A049_A_予備16 = ""
                        If row.IsM010_基礎単価_賃料地域補正Null Then row.M010_基礎単価_賃料地域補正 = ""
                        If row.IsM011_基礎単価_亜熱帯補正Null Then row.M011_基礎単価_亜熱帯補正 = ""
                        If row.IsM012_基礎単価_冬期補正Null Then row.M012_基礎単価_冬期補正 = ""
                        If row.IsM013_基礎単価_通勤補正Null Then row.M013_基礎単価_通勤補正 = ""
                        If row.IsM014_基礎単価_機械賃貸長期割引Null Then row.M014_基礎単価_機械賃貸長期割引 = ""
                        If row.IsM015_M_予備1Null Then row.M015_M_予備1 = ""
                        If row.IsM020_損料単価_風浪海域補正Null Then row.M020_損料単価_風浪海域補正 = ""
                        If row.IsM021_損料単価_豪雪補正Null Then row.M021_損料単価_豪雪補正 = ""
                        If row.IsM022_M_予備2Null Then row.M022_M_予備2 = ""
                        If row.IsM023_M_予備3Null Then row.M023_M_予備3 = ""
                        If row.IsM024_M_予備4Null Then row.M024_M_予備4 = ""
                        If row.IsM025_M_予備5Null Then row.M025_M_予備5 = ""
                        If row.IsM030_機械運転_港湾船舶供用ランクNull Then row.M030_機械運転_港湾船舶供用ランク = ""
                        If row.IsM031_端数処理_集計Null Then row.M031_端数処理_集計 = ""
                        If row.IsM032_M_予備6Null Then row.M032_M_予備6 = ""
                        If row.IsM033_労務費一括割増Null Then row.M033_労務費一括割増 = ""
                        If row.IsM034_機械損料一括補正Null Then row.M034_機械損料一括補正 = ""
                        If row.IsM035_M_予備7Null Then row.M035_M_予備7 = ""
                        If row.IsM100_基礎単価01位Null Then row.M100_基礎単価01位 = ""
                        If row.IsM101_基礎単価02位Null Then row.M101_基礎単価02位 = ""
                        If row.IsM102_基礎単価03位Null Then row.M102_基礎単価03位 = ""
                        If row.IsM103_基礎単価04位Null Then row.M103_基礎単価04位 = ""
                        If row.IsM104_基礎単価05位Null Then row.M104_基礎単価05位 = ""
                        If row.IsM105_基礎単価06位Null Then row.M105_基礎単価06位 = ""
                        If row.IsM106_基礎単価07位Null Then row.M106_基礎単価07位 = ""
                        If row.IsM107_基礎単価08位Null Then row.M107_基礎単価08位 = ""
                        If row.IsM108_基礎単価09位Null Then row.M108_基礎単価09位 = ""
                        If row.IsM109_基礎単価10位Null Then row.M109_基礎単価10位 = ""
                        If row.IsM110_基礎単価11位Null Then row.M110_基礎単価11位 = ""
                        If row.IsM111_基礎単価12位Null Then row.M111_基礎単価12位 = ""
                        If row.IsM112_基礎単価13位Null Then row.M112_基礎単価13位 = ""
                        If row.IsM113_基礎単価14位Null Then row.M113_基礎単価14位 = ""
                        If row.IsM114_基礎単価15位Null Then row.M114_基礎単価15位 = ""
                        If row.IsM115_基礎単価16位Null Then row.M115_基礎単価16位 = ""
                        If row.IsM116_基礎単価17位Null Then row.M116_基礎単価17位 = ""
                        If row.IsM117_基礎単価18位Null Then row.M117_基礎単価18位 = ""
                        If row.IsM118_基礎単価19位Null Then row.M118_基礎単価19位 = ""
                        If row.IsM119_基礎単価20位Null Then row.M119_基礎単価20位 = ""
                        If row.IsM150_損料単価01位Null Then row.M150_損料単価01位 = ""
                        If row.IsM151_損料単価02位Null Then row.M151_損料単価02位 = ""
                        If row.IsM152_損料単価03位Null Then row.M152_損料単価03位 = ""
                        If row.IsM153_損料単価04位Null Then row.M153_損料単価04位 = ""
                        If row.IsM154_損料単価05位Null Then row.M154_損料単価05位 = ""
                        If row.IsM155_損料単価06位Null Then row.M155_損料単価06位 = ""
                        If row.IsM156_損料単価07位Null Then row.M156_損料単価07位 = ""
                        If row.IsM157_損料単価08位Null Then row.M157_損料単価08位 = ""
                        If row.IsM158_損料単価09位Null Then row.M158_損料単価09位 = ""
                        If row.IsM159_損料単価10位Null Then row.M159_損料単価10位 = ""
                        ' The S columns are numeric, so from here a null becomes 0 instead of an
                        ' empty string.
                        If row.IsS010_率掛処理_PercentNull Then row.S010_率掛処理_Percent = 0
                        If row.IsS020_労務補正_時間外Null Then row.S020_労務補正_時間外 = 0
                        If row.IsS021_労務補正_深夜Null Then row.S021_労務補正_深夜 = 0
                        If row.IsS022_労務補正_休日Null Then row.S022_労務補正_休日 = 0
                        If row.IsS023_S_予備1Null Then row.S023_S_予備1 = 0
                        If row.IsS024_S_予備2Null Then row.S024_S_予備2 = 0
                        If row.IsS030_率掛処理_材料Null Then row.S030_率掛処理_材料 = 0
                        If row.IsS031_率掛処理_労務費Null Then row.S031_率掛処理_労務費 = 0
                        If row.IsS032_率掛処理_経費Null Then row.S032_率掛処理_経費 = 0
                        If row.IsS033_率掛処理_損料Null Then row.S033_率掛処理_損料 = 0
                        If row.IsS034_率掛処理_市場単価Null Then row.S034_率掛処理_市場単価 = 0
                        If row.IsS035_率掛処理_実行単価Null Then row.S035_率掛処理_実行単価 = 0
                        If row.IsS036_S_予備3Null Then row.S036_S_予備3 = 0
                        If row.IsS037_S_予備4Null Then row.S037_S_予備4 = 0
                        If row.IsS038_S_予備5Null Then row.S038_S_予備5 = 0
                        If row.IsS039_S_予備6Null Then row.S039_S_予備6 = 0
                        If row.IsM900_M_予備8Null Then row.M900_M_予備8 = ""

                        ' Arguments follow the query's parameter order: the two key columns, every
                        ' A, M and S column as listed above, then the two keys again as the last
                        ' pair. Adding or moving a column means changing this list and the query
                        ' together. Each call runs as its own command, with no transaction
                        ' spanning the loop, so an exception part way through leaves the earlier
                        ' rows already written.
                        sagyoU031.UpdateQuery( _
                                row.L000_設計書No, _
                                row.L001_積算No, _
                                row.A010_経費近接項目_子設計書基本情報_子設計書番号, _
                                row.A011_経費区分名称_子設計書基本情報_事業名称タイトル, _
                                row.A012_経費区分規格_子設計書基本情報_工事名称タイトル, _
                                row.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル, _
                                row.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名, _
                                row.A015_単価パターン名称_子設計書基本情報_事業者名, _
                                row.A016_県別仕様区分_子設計書基本情報_事業名称, _
                                row.A017_予備_子設計書基本情報_工事名称1, _
                                row.A018_ユニットプライス経費端数処理_子設計書基本情報_工事名称2, _
                                row.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1, _
                                row.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2, _
                                row.A021_単価表_明細数量端数処理2_機械運転, _
                                row.A022_単価表_明細数量端数処理3_基礎単価_材料費, _
                                row.A023_単価表_明細数量端数処理4_基礎単価_労務, _
                                row.A024_単価表_明細数量端数処理5_基礎単価_経費, _
                                row.A025_単価表_明細数量端数処理6_基礎単価_損料単価, _
                                row.A026_単価表_明細数量端数処理7_基礎単価_市場単価, _
                                row.A027_単価表_明細数量端数処理8_基礎単価_実行単価, _
                                row.A028_単価表_明細数量端数処理9_損料単価, _
                                row.A029_A_予備1, _
                                row.A030_機械運転_明細数量端数処理1_損料, _
                                row.A031_機械運転_明細数量端数処理2_燃料, _
                                row.A032_機械運転_明細数量端数処理3_損耗費, _
                                row.A033_機械運転_明細数量端数処理4_賃料, _
                                row.A034_機械運転_明細数量端数処理5_労務費, _
                                row.A035_A_予備2, _
                                row.A036_A_予備3, _
                                row.A037_A_予備4, _
                                row.A038_A_予備5, _
                                row.A039_A_予備6, _
                                row.A040_A_予備7, _
                                row.A041_A_予備8, _
                                row.A042_A_予備9, _
                                row.A043_A_予備10, _
                                row.A044_A_予備11, _
                                row.A045_A_予備12, _
                                row.A046_A_予備13, _
                                row.A047_A_予備14, _
                                row.A048_A_予備15, _
                                row.A049_A_予備16, _
                                row.M010_基礎単価_賃料地域補正, _
                                row.M011_基礎単価_亜熱帯補正, _
                                row.M012_基礎単価_冬期補正, _
                                row.M013_基礎単価_通勤補正, _
                                row.M014_基礎単価_機械賃貸長期割引, _
                                row.M015_M_予備1, _
                                row.M020_損料単価_風浪海域補正, _
                                row.M021_損料単価_豪雪補正, _
                                row.M022_M_予備2, _
                                row.M023_M_予備3, _
                                row.M024_M_予備4, _
                                row.M025_M_予備5, _
                                row.M030_機械運転_港湾船舶供用ランク, _
                                row.M031_端数処理_集計, _
                                row.M032_M_予備6, _
                                row.M033_労務費一括割増, _
                                row.M034_機械損料一括補正, _
                                row.M035_M_予備7, _
                                row.M100_基礎単価01位, _
                                row.M101_基礎単価02位, _
                                row.M102_基礎単価03位, _
                                row.M103_基礎単価04位, _
                                row.M104_基礎単価05位, _
                                row.M105_基礎単価06位, _
                                row.M106_基礎単価07位, _
                                row.M107_基礎単価08位, _
                                row.M108_基礎単価09位, _
                                row.M109_基礎単価10位, _
                                row.M110_基礎単価11位, _
                                row.M111_基礎単価12位, _
                                row.M112_基礎単価13位, _
                                row.M113_基礎単価14位, _
                                row.M114_基礎単価15位, _
                                row.M115_基礎単価16位, _
                                row.M116_基礎単価17位, _
                                row.M117_基礎単価18位, _
                                row.M118_基礎単価19位, _
                                row.M119_基礎単価20位, _
                                row.M150_損料単価01位, _
                                row.M151_損料単価02位, _
                                row.M152_損料単価03位, _
                                row.M153_損料単価04位, _
                                row.M154_損料単価05位, _
                                row.M155_損料単価06位, _
                                row.M156_損料単価07位, _
                                row.M157_損料単価08位, _
                                row.M158_損料単価09位, _
                                row.M159_損料単価10位, _
                                row.S010_率掛処理_Percent, _
                                row.S020_労務補正_時間外, _
                                row.S021_労務補正_深夜, _
                                row.S022_労務補正_休日, _
                                row.S023_S_予備1, _
                                row.S024_S_予備2, _
                                row.S030_率掛処理_材料, _
                                row.S031_率掛処理_労務費, _
                                row.S032_率掛処理_経費, _
                                row.S033_率掛処理_損料, _
                                row.S034_率掛処理_市場単価, _
                                row.S035_率掛処理_実行単価, _
                                row.S036_S_予備3, _
                                row.S037_S_予備4, _
                                row.S038_S_予備5, _
                                row.S039_S_予備6, _
                                row.M900_M_予備8, _
                                row.L000_設計書No, _
                                row.L001_積算No _
                                )
                    End If
                Next
            End If
            ' Reached both when rows were written and when GetChanges found nothing, so True means
            ' only that no exception occurred.
            Return True

        Catch ex As Exception
            ' A failure in either pass is rethrown as an ApplicationException that carries only
            ' the original message. The original exception type, stack trace and inner exception
            ' are not attached.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the pending changes of the U040 table in two steps: the adapter's Update first, then
    ''' one built command per changed row, all inside a single OleDb transaction, with progress
    ''' raised every 1000 rows. As in U031_Update, it returns True or throws, but rows are matched
    ''' on three keys: L000, L001 and L002.
    ''' </summary>
    Public Function U040_Update(ds_Sagyo As DataSet_Sagyo) As Boolean

        Try
            Dim sagyoU040 As New DalvoNor.Model.DataSet_SagyoTableAdapters.U040TableAdapter

            ' As in U031_Update, this is a fresh adapter bound to this manager's connection
            ' string, and its connection is reused below for the transaction.
            sagyoU040.Connection.ConnectionString = _strConnectionString

            Dim changeData As New DataSet_Sagyo

            ' The snapshot of changed rows is cast back to the typed set. CType of Nothing yields
            ' Nothing, so the test below still catches the no-changes case.
            changeData = CType(ds_Sagyo.GetChanges, DataSet_Sagyo)

            If changeData IsNot Nothing Then

                ' Update runs before the transaction is opened below and outside it, so the rows
                ' it writes stay written even when the per-row loop later rolls back. After it,
                ' the U040 rows are accepted, so the snapshot above is what drives the loop.
                sagyoU040.Update(ds_Sagyo.U040)

                sagyoU040.GetDataBy_L000_L001_L002(-1, -1, -1)

                ' The adapter's own connection is taken so that the transaction and the per-row
                ' command share it. It is opened explicitly here and closed on both the commit and
                ' the rollback path.
                Dim conn As System.Data.OleDb.OleDbConnection = sagyoU040.Connection

                conn.Open()

                ' BeginTransaction needs an open connection, which is why Open comes first.
                Dim trn As System.Data.OleDb.OleDbTransaction = conn.BeginTransaction

                Try
                    ' Assigning the transaction to the adapter keeps its commands enlisted while
                    ' the connection has a pending transaction.
                    sagyoU040.Transaction = trn

                    Dim myCommand As System.Data.OleDb.OleDbCommand
                    ' One command from the adapter is reused for every row; the loop sets only its
                    ' CommandText and Transaction.
                    myCommand = GetUpdateCommand(sagyoU040.Adapter)

                    ' i counts every row of the table, changed or not, and is used only for the
                    ' progress reports.
                    Dim i As Integer = 0

                    ' Iterates the live table rather than the snapshot, so the progress percentage
                    ' is measured against the full row count.
                    For Each row As DataRow In ds_Sagyo.U040.Rows
                        i += 1
                        If (i Mod 1000 = 0) Then
                            ' The division is floating point, and CInt rounds to the nearest whole
                            ' number with ties to even. Example: with 8000 rows, i = 1000 gives
                            ' 12.5, which is reported as 12. With 2500 rows, only 40 and 80 are
                            ' reported, since 2500 is not a multiple of 1000. A table under 1000
                            ' rows raises no report at all.
                            RaiseEvent Update_ProgressChanged(CInt(i / ds_Sagyo.U040.Count * 100))
                        End If

                        Dim rowSagyo As DataSet_Sagyo.U040Row = CType(row, DataSet_Sagyo.U040Row)

                        ' Needs the snapshot's U040 table to have a primary key of L000, L001 and
                        ' L002 in this order. Example: rows (5, 2, 10) and (5, 2, 11) differ only
                        ' in L002 and are matched separately.
                        If changeData.Tables("U040").Rows.Find(New Object() {rowSagyo.L000_設計書No, rowSagyo.L001_積算No, rowSagyo.L002_階層ID}) IsNot Nothing Then

                            ' As in U031_Update, every column the text builder reads must be
                            ' non-null on a typed row. Nulls therefore become "" for strings and 0
                            ' for numbers, and these writes mark the row modified again.
                            If rowSagyo.IsA050_総括表用単位Null Then rowSagyo.A050_総括表用単位 = ""
                            If rowSagyo.IsA051_明細メモNull Then rowSagyo.A051_明細メモ = ""
                            If rowSagyo.IsA052_低入札用数量Null Then rowSagyo.A052_低入札用数量 = ""
                            If rowSagyo.IsA053_低入札用単価Null Then rowSagyo.A053_低入札用単価 = ""
                            If rowSagyo.IsC050_総括表用数量Null Then rowSagyo.C050_総括表用数量 = 0  'decimal? → decimal
                            If rowSagyo.IsC051_単位当り_ユニットプライス_Null Then rowSagyo.C051_単位当り_ユニットプライス_ = 0  'decimal? → decimal
                            If rowSagyo.IsC052_共通仮設費率額_ユニットプライスNull Then rowSagyo.C052_共通仮設費率額_ユニットプライス = 0  'decimal? → decimal
                            If rowSagyo.IsC053_現場管理費率額_ユニットプライスNull Then rowSagyo.C053_現場管理費率額_ユニットプライス = 0  'decimal? → decimal
                            If rowSagyo.IsI050_率掛処理_0_設定しない_1_対象にする_2_対象にしないNull Then rowSagyo.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = 0  'short? → short
                            If rowSagyo.IsI051_率掛処理_明細の設定_対象にする_対象にしないNull Then rowSagyo.I051_率掛処理_明細の設定_対象にする_対象にしない = 0  'short? → short
                            If rowSagyo.IsI052_率掛処理区分Null Then rowSagyo.I052_率掛処理区分 = 0  'short? → short
                            If rowSagyo.IsI053_諸経費_設定する_しないNull Then rowSagyo.I053_諸経費_設定する_しない = 0  'short? → short
                            If rowSagyo.IsI054_諸経費_明細の設定_対象にする_対象にしないNull Then rowSagyo.I054_諸経費_明細の設定_対象にする_対象にしない = 0  'short? → short
                            If rowSagyo.IsI055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方Null Then rowSagyo.I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方 = 0  'short? → short
                            If rowSagyo.IsC060_日当施工数量Null Then rowSagyo.C060_日当施工数量 = 0  'decimal? → decimal
                            If rowSagyo.IsC061_施工日数Null Then rowSagyo.C061_施工日数 = 0  'decimal? → decimal
                            If rowSagyo.IsC062_施工日数_編集Null Then rowSagyo.C062_施工日数_編集 = 0  'decimal? → decimal
                            If rowSagyo.IsC063_施工日数補正率Null Then rowSagyo.C063_施工日数補正率 = 0  'decimal? → decimal
                            If rowSagyo.IsC064_補正後施工日数Null Then rowSagyo.C064_補正後施工日数 = 0  'decimal? → decimal
                            If rowSagyo.IsC065_誘導員配置人数Null Then rowSagyo.C065_誘導員配置人数 = 0  'decimal? → decimal
                            If rowSagyo.IsS010_率掛処理PercentNull Then rowSagyo.S010_率掛処理Percent = 0  'Single? → Single
                            If rowSagyo.IsS030_率掛処理_材料Null Then rowSagyo.S030_率掛処理_材料 = 0  'Single? → Single
                            If rowSagyo.IsS031_率掛処理_労務費Null Then rowSagyo.S031_率掛処理_労務費 = 0  'Single? → Single
                            If rowSagyo.IsS032_率掛処理_経費Null Then rowSagyo.S032_率掛処理_経費 = 0  'Single? → Single
                            If rowSagyo.IsS033_率掛処理_損料Null Then rowSagyo.S033_率掛処理_損料 = 0  'Single? → Single
                            If rowSagyo.IsS034_率掛処理_市場単価Null Then rowSagyo.S034_率掛処理_市場単価 = 0  'Single? → Single
                            If rowSagyo.IsS035_率掛処理_実行単価Null Then rowSagyo.S035_率掛処理_実行単価 = 0  'Single? → Single
                            If rowSagyo.IsS036_共通仮設費率_ユニットプライスNull Then rowSagyo.S036_共通仮設費率_ユニットプライス = 0  'Single? → Single
                            If rowSagyo.IsS037_現場管理費率_ユニットプライスNull Then rowSagyo.S037_現場管理費率_ユニットプライス = 0  'Single? → Single
                            If rowSagyo.IsS038_S_予備1Null Then rowSagyo.S038_S_予備1 = 0  'Single? → Single
                            If rowSagyo.IsS039_S_予備2Null Then rowSagyo.S039_S_予備2 = 0  'Single? → Single
                            If rowSagyo.IsM900_M_予備2Null Then rowSagyo.M900_M_予備2 = ""

                            ' The command text is rebuilt from the table name and this row's
                            ' values on every pass, so no text from an earlier row carries over.
                            ' The argument order must match what GetKeihiT040UpdateCommandText
                            ' expects.
                            myCommand.CommandText = GetKeihiT040UpdateCommandText( _
                                        "U040", _
                                        rowSagyo.L000_設計書No, _
                                        rowSagyo.L001_積算No, _
                                        rowSagyo.L002_階層ID, _
                                        rowSagyo.A050_総括表用単位, _
                                        rowSagyo.A051_明細メモ, _
                                        rowSagyo.A052_低入札用数量, _
                                        rowSagyo.A053_低入札用単価, _
                                        rowSagyo.C050_総括表用数量, _
                                        rowSagyo.C051_単位当り_ユニットプライス_, _
                                        rowSagyo.C052_共通仮設費率額_ユニットプライス, _
                                        rowSagyo.C053_現場管理費率額_ユニットプライス, _
                                        rowSagyo.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない, _
                                        rowSagyo.I051_率掛処理_明細の設定_対象にする_対象にしない, _
                                        rowSagyo.I052_率掛処理区分, _
                                        rowSagyo.I053_諸経費_設定する_しない, _
                                        rowSagyo.I054_諸経費_明細の設定_対象にする_対象にしない, _
                                        rowSagyo.I055_共通仮設費_現場管理費の計上_ユニットプライス_1_共通仮設費_2_現場管理費_3_共通仮設費と現場管理費両方, _
                                        rowSagyo.C060_日当施工数量, _
                                        rowSagyo.C061_施工日数, _
                                        rowSagyo.C062_施工日数_編集, _
                                        rowSagyo.C063_施工日数補正率, _
                                        rowSagyo.C064_補正後施工日数, _
                                        rowSagyo.C065_誘導員配置人数, _
                                        rowSagyo.S010_率掛処理Percent, _
                                        rowSagyo.S030_率掛処理_材料, _
                                        rowSagyo.S031_率掛処理_労務費, _
                                        rowSagyo.S032_率掛処理_経費, _
                                        rowSagyo.S033_率掛処理_損料, _
                                        rowSagyo.S034_率掛処理_市場単価, _
                                        rowSagyo.S035_率掛処理_実行単価, _
                                        rowSagyo.S036_共通仮設費率_ユニットプライス, _
                                        rowSagyo.S037_現場管理費率_ユニットプライス, _
                                        rowSagyo.S038_S_予備1, _
                                        rowSagyo.S039_S_予備2, _
                                        rowSagyo.M900_M_予備2 _
                                        )

                            ' OleDb refuses to execute a command on a connection with a pending
                            ' transaction unless the command's Transaction is that transaction, so
                            ' it is set before each execution.
                            myCommand.Transaction = trn

                            ' A result of zero or less means no database row matched this key, and
                            ' the throw ends the loop at once so the whole batch is rolled back.
                            ' Example: a changed row (5, 2, 10) that is missing from the database
                            ' aborts the call, and the message names table U040, keys 5, 2 and 10,
                            ' and the row's A011 name.
                            If myCommand.ExecuteNonQuery <= 0 Then
                                Throw New ApplicationException("データの書き込みができませんでした。" + vbCrLf + _
                                                                String.Format("テーブル名={0} ,設計書ID={1} ,積算No={2} ,明細ID={3} ,調整項目明細名={4}", _
                                                                    "U040", rowSagyo.L000_設計書No, rowSagyo.L001_積算No, rowSagyo.L002_階層ID, rowSagyo.A011_名称))
                            End If
                        End If
                    Next

                    ' Commit is reached only after every matched row has affected at least one
                    ' database row.
                    trn.Commit()
                    conn.Close()
                Catch ex As Exception
                    ' Rollback undoes every per-row command executed so far in this call, but not
                    ' the earlier Update. The error is rewrapped with its stack trace appended to
                    ' the message, and the outer Catch wraps it again, so the caller's message
                    ' carries two stack traces.
                    trn.Rollback()
                    conn.Close()
                    Throw New ApplicationException(ex.Message + vbCrLf + vbCrLf + ex.StackTrace.ToString)
                End Try
            End If
            ' As in U031_Update, True is returned both after a commit and when nothing changed.
            Return True

        Catch ex As Exception
            ' Errors raised before the transaction opens, such as from the adapter's Update or
            ' from GetChanges, also land here. Only the message and the stack trace text are kept,
            ' not the original exception object.
            Throw New ApplicationException(ex.Message + vbCrLf + vbCrLf + ex.StackTrace.ToString)
        End Try
    End Function

#End Region

End Class
