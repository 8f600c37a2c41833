' Saves and edits tables of the typed DataSet_Hyoujyun. T131, T180 and T182 are written to the
' database through generated table adapters that use the class's connection string. The T182 and
' T184 helpers only add or delete rows in memory, so a caller edits T182 with the AddNew, Copy or
' Delete methods and then calls T182_Update to store the result. T131_Update writes in two passes:
' a normal adapter update, then a per-row UpdateQuery that rewrites each changed row with nulls
' replaced. Except for Copy_T182_L000, which returns False, errors come out as an
' ApplicationException that carries only the original message.
Imports DalvoNor.Model.DataSet_HyoujyunTableAdapters
Imports FenleTra.Common
Imports FenleTra.Model
Partial Public Class DataManager_Hyoujyun
    Inherits DataManager_Base

    ''' <summary>
    ''' Saves T131 and then writes each added or modified row a second time with every null column
    ''' replaced by an empty string or zero. It returns True whenever no exception occurs, including
    ''' when nothing was pending.
    ''' </summary>
    Public Function T131_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim taT131 As New T131TableAdapter
            ' Each call builds a fresh adapter and points it at the connection string held by this
            ' class, so no adapter state is shared between calls.
            taT131.Connection.ConnectionString = _strConnectionString
            Dim dsChanges As New DataSet
            ' The snapshot must be taken before Update runs. By default DataAdapter.Update accepts
            ' changes on the rows it saves, and after that T131 no longer shows which rows were
            ' added or modified. GetChanges returns Nothing when no table in the dataset has
            ' pending changes.
            dsChanges = ds_Hyoujyun.GetChanges()
            ' The test covers the whole dataset, so pending changes in another table alone also
            ' lead into the T131 update and loop.
            If dsChanges Is Nothing = False Then
                ' Sends T131's pending inserts, updates and deletes through the adapter's
                ' generated commands, with null columns still null at this point.
                taT131.Update(ds_Hyoujyun.T131)
                ' Every row in T131 is visited, but only rows whose key appears in the pre-update
                ' snapshot are rewritten. Unchanged rows are skipped.
                For Each RowT131 As DataSet_Hyoujyun.T131Row In ds_Hyoujyun.T131.Rows
                    ' Looks the row up by the primary key pair L000 and L001 in the snapshot's
                    ' copy of T131. For example, a row added with key (5, 2) is in the snapshot
                    ' and is found, while a row loaded earlier and never edited is not, so it
                    ' keeps its stored values.
                    Dim rowFind As System.Data.DataRow = dsChanges.Tables("T131").Rows.Find(New Object() {RowT131.L000_設計書No, RowT131.L001_積算No})
                    If rowFind Is Nothing = False Then
                        ' The typed property getters throw StrongTypingException when a column
                        ' holds DBNull, and UpdateQuery below reads every property. Each string
                        ' column is therefore set to "" here, and the numeric S columns are set to
                        ' 0 further down. A row added with A010 null is first stored with NULL,
                        ' then rewritten with "".
                        If RowT131.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null Then RowT131.A010_経費近接項目_子設計書基本情報_子設計書番号 = ""
                        If RowT131.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull Then RowT131.A011_経費区分名称_子設計書基本情報_事業名称タイトル = ""
                        If RowT131.IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull Then RowT131.A012_経費区分規格_子設計書基本情報_工事名称タイトル = ""
                        If RowT131.IsA013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトルNull Then RowT131.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル = ""
                        If RowT131.IsA014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名Null Then RowT131.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名 = ""
                        If RowT131.IsA015_予備_子設計書基本情報_事業者名Null Then RowT131.A015_予備_子設計書基本情報_事業者名 = ""
                        If RowT131.IsA016_予備_子設計書基本情報_事業名称Null Then RowT131.A016_予備_子設計書基本情報_事業名称 = ""
                        If RowT131.IsA017_予備_子設計書基本情報_工事名称1Null Then RowT131.A017_予備_子設計書基本情報_工事名称1 = ""
                        If RowT131.IsA018_予備_子設計書基本情報_工事名称2Null Then RowT131.A018_予備_子設計書基本情報_工事名称2 = ""
                        If RowT131.IsA019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1Null Then RowT131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1 = ""
                        If RowT131.IsA020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2Null Then RowT131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2 = ""
                        If RowT131.IsA021_単価表_明細数量端数処理2_機械運転Null Then RowT131.A021_単価表_明細数量端数処理2_機械運転 = ""
                        If RowT131.IsA022_単価表_明細数量端数処理3_基礎単価_材料費Null Then RowT131.A022_単価表_明細数量端数処理3_基礎単価_材料費 = ""
                        If RowT131.IsA023_単価表_明細数量端数処理4_基礎単価_労務Null Then RowT131.A023_単価表_明細数量端数処理4_基礎単価_労務 = ""
                        If RowT131.IsA024_単価表_明細数量端数処理5_基礎単価_経費Null Then RowT131.A024_単価表_明細数量端数処理5_基礎単価_経費 = ""
                        If RowT131.IsA025_単価表_明細数量端数処理6_基礎単価_損料単価Null Then RowT131.A025_単価表_明細数量端数処理6_基礎単価_損料単価 = ""
                        If RowT131.IsA026_単価表_明細数量端数処理7_基礎単価_市場単価Null Then RowT131.A026_単価表_明細数量端数処理7_基礎単価_市場単価 = ""
                        If RowT131.IsA027_単価表_明細数量端数処理8_基礎単価_実行単価Null Then RowT131.A027_単価表_明細数量端数処理8_基礎単価_実行単価 = ""
                        If RowT131.IsA028_単価表_明細数量端数処理9_損料単価Null Then RowT131.A028_単価表_明細数量端数処理9_損料単価 = ""
                        If RowT131.IsA029_A_予備1Null Then RowT131.A029_A_予備1 = ""
                        If RowT131.IsA030_機械運転_明細数量端数処理1_損料Null Then RowT131.A030_機械運転_明細数量端数処理1_損料 = ""
                        If RowT131.IsA031_機械運転_明細数量端数処理2_燃料Null Then RowT131.A031_機械運転_明細数量端数処理2_燃料 = ""
                        If RowT131.IsA032_機械運転_明細数量端数処理3_損耗費Null Then RowT131.A032_機械運転_明細数量端数処理3_損耗費 = ""
                        If RowT131.IsA033_機械運転_明細数量端数処理4_賃料Null Then RowT131.A033_機械運転_明細数量端数処理4_賃料 = ""
                        If RowT131.IsA034_機械運転_明細数量端数処理5_労務費Null Then RowT131.A034_機械運転_明細数量端数処理5_労務費 = ""
                        If RowT131.IsA035_A_予備2Null Then RowT131.A035_A_予備2 = ""
                        If RowT131.IsA036_A_予備3Null Then RowT131.A036_A_予備3 = ""
                        If RowT131.IsA037_A_予備4Null Then RowT131.A037_A_予備4 = ""
                        If RowT131.IsA038_A_予備5Null Then RowT131.A038_A_予備5 = ""
                        If RowT131.IsA039_A_予備6Null Then RowT131.A039_A_予備6 = ""
                        If RowT131.IsA040_A_予備7Null Then RowT131.A040_A_予備7 = ""
                        If RowT131.IsA041_A_予備8Null Then RowT131.A041_A_予備8 = ""
                        If RowT131.IsA042_A_予備9Null Then RowT131.A042_A_予備9 = ""
                        If RowT131.IsA043_A_予備10Null Then RowT131.A043_A_予備10 = ""
                        If RowT131.IsA044_A_予備11Null Then RowT131.A044_A_予備11 = ""
                        If RowT131.IsA045_A_予備12Null Then RowT131.A045_A_予備12 = ""
                        If RowT131.IsA046_A_予備13Null Then RowT131.A046_A_予備13 = ""
                        If RowT131.IsA047_A_予備14Null Then RowT131.A047_A_予備14 = ""
                        If RowT131.IsA048_A_予備15Null Then RowT131.A048_A_予備15 = ""
                        If RowT131.IsA049_A_予備16Null Then RowT131.A049_A_予備16 = ""
                        If RowT131.IsM010_基礎単価_賃料地域補正Null Then RowT131.M010_基礎単価_賃料地域補正 = ""
                        If RowT131.IsM011_基礎単価_亜熱帯補正Null Then RowT131.M011_基礎単価_亜熱帯補正 = ""
                        If RowT131.IsM012_基礎単価_冬期補正Null Then RowT131.M012_基礎単価_冬期補正 = ""
                        If RowT131.IsM013_基礎単価_通勤補正Null Then RowT131.M013_基礎単価_通勤補正 = ""
                        If RowT131.IsM014_基礎単価_機械賃貸長期割引Null Then RowT131.M014_基礎単価_機械賃貸長期割引 = ""
                        If RowT131.IsM015_M_予備1Null Then RowT131.M015_M_予備1 = ""
                        If RowT131.IsM020_損料単価_風浪海域補正Null Then RowT131.M020_損料単価_風浪海域補正 = ""
                        If RowT131.IsM021_損料単価_豪雪補正Null Then RowT131.M021_損料単価_豪雪補正 = ""
                        If RowT131.IsM022_M_予備2Null Then RowT131.M022_M_予備2 = ""
                        If RowT131.IsM023_M_予備3Null Then RowT131.M023_M_予備3 = ""
                        If RowT131.IsM024_M_予備4Null Then RowT131.M024_M_予備4 = ""
                        If RowT131.IsM025_M_予備5Null Then RowT131.M025_M_予備5 = ""
                        If RowT131.IsM030_機械運転_港湾船舶供用ランクNull Then RowT131.M030_機械運転_港湾船舶供用ランク = ""
                        If RowT131.IsM031_M_予備6Null Then RowT131.M031_M_予備6 = ""
                        If RowT131.IsM032_M_予備7Null Then RowT131.M032_M_予備7 = ""
                        If RowT131.IsM033_労務費一括割増Null Then RowT131.M033_労務費一括割増 = ""
                        If RowT131.IsM034_機械損料一括補正Null Then RowT131.M034_機械損料一括補正 = ""
                        If RowT131.IsM035_M_予備8Null Then RowT131.M035_M_予備8 = ""
                        If RowT131.IsM100_基礎単価01位Null Then RowT131.M100_基礎単価01位 = ""
                        If RowT131.IsM101_基礎単価02位Null Then RowT131.M101_基礎単価02位 = ""
                        If RowT131.IsM102_基礎単価03位Null Then RowT131.M102_基礎単価03位 = ""
                        If RowT131.IsM103_基礎単価04位Null Then RowT131.M103_基礎単価04位 = ""
                        If RowT131.IsM104_基礎単価05位Null Then RowT131.M104_基礎単価05位 = ""
                        If RowT131.IsM105_基礎単価06位Null Then RowT131.M105_基礎単価06位 = ""
                        If RowT131.IsM106_基礎単価07位Null Then RowT131.M106_基礎単価07位 = ""
                        If RowT131.IsM107_基礎単価08位Null Then RowT131.M107_基礎単価08位 = ""
                        If RowT131.IsM108_基礎単価09位Null Then RowT131.M108_基礎単価09位 = ""
                        If RowT131.IsM109_基礎単価10位Null Then RowT131.M109_基礎単価10位 = ""
                        If RowT131.IsM110_基礎単価11位Null Then RowT131.M110_基礎単価11位 = ""
                        If RowT131.IsM111_基礎単価12位Null Then RowT131.M111_基礎単価12位 = ""
                        If RowT131.IsM112_基礎単価13位Null Then RowT131.M112_基礎単価13位 = ""
                        If RowT131.IsM113_基礎単価14位Null Then RowT131.M113_基礎単価14位 = ""
                        If RowT131.IsM114_基礎単価15位Null Then RowT131.M114_基礎単価15位 = ""
                        If RowT131.IsM115_基礎単価16位Null Then RowT131.M115_基礎単価16位 = ""
                        If RowT131.IsM116_基礎単価17位Null Then RowT131.M116_基礎単価17位 = ""
                        If RowT131.IsM117_基礎単価18位Null Then RowT131.M117_基礎単価18位 = ""
                        If RowT131.IsM118_基礎単価19位Null Then RowT131.M118_基礎単価19位 = ""
                        If RowT131.IsM119_基礎単価20位Null Then RowT131.M119_基礎単価20位 = ""
                        If RowT131.IsM150_損料単価01位Null Then RowT131.M150_損料単価01位 = ""
                        If RowT131.IsM151_損料単価02位Null Then RowT131.M151_損料単価02位 = ""
                        If RowT131.IsM152_損料単価03位Null Then RowT131.M152_損料単価03位 = ""
                        If RowT131.IsM153_損料単価04位Null Then RowT131.M153_損料単価04位 = ""
                        If RowT131.IsM154_損料単価05位Null Then RowT131.M154_損料単価05位 = ""
                        If RowT131.IsM155_損料単価06位Null Then RowT131.M155_損料単価06位 = ""
                        If RowT131.IsM156_損料単価07位Null Then RowT131.M156_損料単価07位 = ""
                        If RowT131.IsM157_損料単価08位Null Then RowT131.M157_損料単価08位 = ""
                        If RowT131.IsM158_損料単価09位Null Then RowT131.M158_損料単価09位 = ""
                        If RowT131.IsM159_損料単価10位Null Then RowT131.M159_損料単価10位 = ""
                        ' The S columns are numeric, so their null default is 0 rather than an
                        ' empty string.
                        If RowT131.IsS010_率掛処理_PercentNull Then RowT131.S010_率掛処理_Percent = 0
                        If RowT131.IsS020_労務補正_時間外Null Then RowT131.S020_労務補正_時間外 = 0
                        If RowT131.IsS021_労務補正_深夜Null Then RowT131.S021_労務補正_深夜 = 0
                        If RowT131.IsS022_労務補正_休日Null Then RowT131.S022_労務補正_休日 = 0
                        If RowT131.IsS023_S_予備1Null Then RowT131.S023_S_予備1 = 0
                        If RowT131.IsS024_S_予備2Null Then RowT131.S024_S_予備2 = 0
                        If RowT131.IsS030_率掛処理_材料Null Then RowT131.S030_率掛処理_材料 = 0
                        If RowT131.IsS031_率掛処理_労務費Null Then RowT131.S031_率掛処理_労務費 = 0
                        If RowT131.IsS032_率掛処理_経費Null Then RowT131.S032_率掛処理_経費 = 0
                        If RowT131.IsS033_率掛処理_損料Null Then RowT131.S033_率掛処理_損料 = 0
                        If RowT131.IsS034_率掛処理_市場単価Null Then RowT131.S034_率掛処理_市場単価 = 0
                        If RowT131.IsS035_率掛処理_実行単価Null Then RowT131.S035_率掛処理_実行単価 = 0
                        If RowT131.IsS036_S_予備3Null Then RowT131.S036_S_予備3 = 0
                        If RowT131.IsS037_S_予備4Null Then RowT131.S037_S_予備4 = 0
                        If RowT131.IsS038_S_予備5Null Then RowT131.S038_S_予備5 = 0
                        If RowT131.IsS039_S_予備6Null Then RowT131.S039_S_予備6 = 0
                        ' M900 is a string column that comes after the S columns to match its
                        ' position in the UpdateQuery argument list.
                        If RowT131.IsM900_M_予備9Null Then RowT131.M900_M_予備9 = ""

                        ' Passes every value column in the order of the generated query's
                        ' parameters, then L000 and L001 last to identify the row. A new T131
                        ' column needs both a null default above and an argument in the same
                        ' position here, or the arguments shift onto the wrong parameters.
                        taT131.UpdateQuery(RowT131.L000_設計書No, RowT131.L001_積算No,
                            RowT131.A010_経費近接項目_子設計書基本情報_子設計書番号,
                            RowT131.A011_経費区分名称_子設計書基本情報_事業名称タイトル,
                            RowT131.A012_経費区分規格_子設計書基本情報_工事名称タイトル,
                            RowT131.A013_合算シミュレーション追加設計書_工事名_子設計書基本情報_工事場所タイトル,
                            RowT131.A014_合算シミュレーション追加設計書_積算タイトル_子設計書基本情報_発注者名,
                            RowT131.A015_予備_子設計書基本情報_事業者名,
                            RowT131.A016_予備_子設計書基本情報_事業名称,
                            RowT131.A017_予備_子設計書基本情報_工事名称1,
                            RowT131.A018_予備_子設計書基本情報_工事名称2,
                            RowT131.A019_基礎単価損料単価_明細単価端数処理_子設計書基本情報_工事場所1,
                            RowT131.A020_単価表_明細数量端数処理1_単価表_子設計書基本情報_工事場所2,
                            RowT131.A021_単価表_明細数量端数処理2_機械運転,
                            RowT131.A022_単価表_明細数量端数処理3_基礎単価_材料費,
                            RowT131.A023_単価表_明細数量端数処理4_基礎単価_労務,
                            RowT131.A024_単価表_明細数量端数処理5_基礎単価_経費,
                            RowT131.A025_単価表_明細数量端数処理6_基礎単価_損料単価,
                            RowT131.A026_単価表_明細数量端数処理7_基礎単価_市場単価,
                            RowT131.A027_単価表_明細数量端数処理8_基礎単価_実行単価,
                            RowT131.A028_単価表_明細数量端数処理9_損料単価,
                            RowT131.A029_A_予備1,
                            RowT131.A030_機械運転_明細数量端数処理1_損料,
                            RowT131.A031_機械運転_明細数量端数処理2_燃料,
                            RowT131.A032_機械運転_明細数量端数処理3_損耗費,
                            RowT131.A033_機械運転_明細数量端数処理4_賃料,
                            RowT131.A034_機械運転_明細数量端数処理5_労務費,
                            RowT131.A035_A_予備2,
                            RowT131.A036_A_予備3,
                            RowT131.A037_A_予備4,
                            RowT131.A038_A_予備5,
                            RowT131.A039_A_予備6,
                            RowT131.A040_A_予備7,
                            RowT131.A041_A_予備8,
                            RowT131.A042_A_予備9,
                            RowT131.A043_A_予備10,
                            RowT131.A044_A_予備11,
                            RowT131.A045_A_予備12,
                            RowT131.A046_A_予備13,
                            RowT131.A047_A_予備14,
                            RowT131.A048_A_予備15,
                            RowT131.A049_A_予備16,
                            RowT131.M010_基礎単価_賃料地域補正,
                            RowT131.M011_基礎単価_亜熱帯補正,
                            RowT131.M012_基礎単価_冬期補正,
                            RowT131.M013_基礎単価_通勤補正,
                            RowT131.M014_基礎単価_機械賃貸長期割引,
                            RowT131.M015_M_予備1,
                            RowT131.M020_損料単価_風浪海域補正,
                            RowT131.M021_損料単価_豪雪補正,
                            RowT131.M022_M_予備2,
                            RowT131.M023_M_予備3,
                            RowT131.M024_M_予備4,
                            RowT131.M025_M_予備5,
                            RowT131.M030_機械運転_港湾船舶供用ランク,
                            RowT131.M031_M_予備6,
                            RowT131.M032_M_予備7,
                            RowT131.M033_労務費一括割増,
                            RowT131.M034_機械損料一括補正,
                            RowT131.M035_M_予備8,
                            RowT131.M100_基礎単価01位,
                            RowT131.M101_基礎単価02位,
                            RowT131.M102_基礎単価03位,
                            RowT131.M103_基礎単価04位,
                            RowT131.M104_基礎単価05位,
                            RowT131.M105_基礎単価06位,
                            RowT131.M106_基礎単価07位,
                            RowT131.M107_基礎単価08位,
                            RowT131.M108_基礎単価09位,
                            RowT131.M109_基礎単価10位,
                            RowT131.M110_基礎単価11位,
                            RowT131.M111_基礎単価12位,
                            RowT131.M112_基礎単価13位,
                            RowT131.M113_基礎単価14位,
                            RowT131.M114_基礎単価15位,
                            RowT131.M115_基礎単価16位,
                            RowT131.M116_基礎単価17位,
                            RowT131.M117_基礎単価18位,
                            RowT131.M118_基礎単価19位,
                            RowT131.M119_基礎単価20位,
                            RowT131.M150_損料単価01位,
                            RowT131.M151_損料単価02位,
                            RowT131.M152_損料単価03位,
                            RowT131.M153_損料単価04位,
                            RowT131.M154_損料単価05位,
                            RowT131.M155_損料単価06位,
                            RowT131.M156_損料単価07位,
                            RowT131.M157_損料単価08位,
                            RowT131.M158_損料単価09位,
                            RowT131.M159_損料単価10位,
                            RowT131.S010_率掛処理_Percent,
                            RowT131.S020_労務補正_時間外,
                            RowT131.S021_労務補正_深夜,
                            RowT131.S022_労務補正_休日,
                            RowT131.S023_S_予備1,
                            RowT131.S024_S_予備2,
                            RowT131.S030_率掛処理_材料,
                            RowT131.S031_率掛処理_労務費,
                            RowT131.S032_率掛処理_経費,
                            RowT131.S033_率掛処理_損料,
                            RowT131.S034_率掛処理_市場単価,
                            RowT131.S035_率掛処理_実行単価,
                            RowT131.S036_S_予備3,
                            RowT131.S037_S_予備4,
                            RowT131.S038_S_予備5,
                            RowT131.S039_S_予備6,
                            RowT131.M900_M_予備9,
                            RowT131.L000_設計書No,
                            RowT131.L001_積算No)

                    End If

                Next
            End If
            ' Also reached when GetChanges returned Nothing, in which case nothing was sent to the
            ' database.
            Return True
        Catch ex As Exception
            ' Only the message is carried over. The original exception type and stack trace are
            ' not attached, so callers can catch only ApplicationException.
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends one row to the in-memory T184 table with only the A000 column set. The row reaches
    ''' the database only through a later save of T184.
    ''' </summary>
    Public Function AddNew_T184_L000_A000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal A000 As String) As Boolean
        Try
            ' Returns False only when the typed dataset has no T184 table object. Otherwise it
            ' returns True after the row is added.
            If ds_Hyoujyun.T184 Is Nothing Then Return False
            Dim row As System.Data.DataRow = ds_Hyoujyun.T184.NewRow
            ' No other column is assigned, so the rest of the new row keeps the column defaults
            ' from the dataset schema.
            row(ds_Hyoujyun.T184.A000_出力帳票カウントIDColumn.ColumnName) = A000
            ds_Hyoujyun.T184.Rows.Add(row)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Pushes all pending inserts, updates and deletes in T180 through a fresh adapter. It returns
    ''' True on success and wraps any failure as an ApplicationException.
    ''' </summary>
    Public Function T180_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim taT180 As New T180TableAdapter
            taT180.Connection.ConnectionString = _strConnectionString
            taT180.Update(ds_Hyoujyun.T180)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Stores every pending T182 change in one adapter call. This includes rows queued by the
    ''' AddNew, Copy and Delete helpers in this class, which change only memory.
    ''' </summary>
    Public Function T182_Update(ByVal ds_Hyoujyun As DataSet_Hyoujyun) As Boolean
        Try
            Dim taT182 As New T182TableAdapter
            taT182.Connection.ConnectionString = _strConnectionString
            taT182.Update(ds_Hyoujyun.T182)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Queues one new T182 row for design number L000 with the given report count ID, kind, branch
    ''' number and index. The parameter order is L000, A000, I000, A001, L001, which differs from
    ''' the order in the method name, so positional callers must follow the signature.
    ''' </summary>
    Public Function AddNew_T182_L000_A000_A001_I000_L001(ByVal ds_Hyoujyun As DataSet_Hyoujyun,
                                                         ByVal L000 As Integer,
                                                         ByVal A000 As String,
                                                         ByVal I000 As Integer,
                                                         ByVal A001 As String,
                                                         ByVal L001 As Integer) As Boolean
        Try
            ' Returns False without adding anything when the typed dataset has no T182 table
            ' object.
            If ds_Hyoujyun.T182 Is Nothing Then Return False
            Dim row As System.Data.DataRow = ds_Hyoujyun.T182.NewRow
            row(ds_Hyoujyun.T182.L000_設計書NoColumn.ColumnName) = L000
            row(ds_Hyoujyun.T182.A000_出力帳票カウントIDColumn.ColumnName) = A000
            row(ds_Hyoujyun.T182.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しColumn.ColumnName) = A001
            row(ds_Hyoujyun.T182.I000_ID枝番_0_印刷_1_テキスト書出しColumn.ColumnName) = I000
            row(ds_Hyoujyun.T182.L001_インデックスColumn.ColumnName) = L001
            ' The row stays in the Added state until T182_Update is called.
            ds_Hyoujyun.T182.Rows.Add(row)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Replaces every T182 row of design number ToL000 with copies of the rows of FromL000. Only
    ''' the in-memory table changes; T182_Update must be called to store the result. Unlike its
    ''' siblings, it reports any failure as False instead of throwing.
    ''' </summary>
    Public Function Copy_T182_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal FromL000 As Integer, ByVal ToL000 As Integer) As Boolean
        Try
            ' T182 is filled through T182_Fill before the source rows are searched, so the copy
            ' works on the table as that call leaves it rather than only on rows the caller
            ' already held.
            Call T182_Fill(ds_Hyoujyun)
            ' The target rows are removed before copying so the result holds only the copied rows,
            ' not a mix of old and new. If FromL000 equals ToL000, this step deletes the source
            ' rows as well. The query below then finds nothing, so for example copying 3 to 3
            ' leaves design 3 with no rows.
            Call Delete_T182_L000(ds_Hyoujyun, ToL000)
            ' ToList fixes the set of source rows before new rows are added to the same table, so
            ' the added rows cannot disturb enumeration. Deleted rows are excluded because reading
            ' their L000 would throw.
            Dim rows = ds_Hyoujyun.T182.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = FromL000).ToList
            If rows.Count > 0 Then
                For Each rowFrom In rows
                    Dim rowTo As System.Data.DataRow = ds_Hyoujyun.T182.NewRow
                    rowTo(ds_Hyoujyun.T182.L000_設計書NoColumn.ColumnName) = ToL000
                    rowTo(ds_Hyoujyun.T182.A000_出力帳票カウントIDColumn.ColumnName) = rowFrom.A000_出力帳票カウントID
                    rowTo(ds_Hyoujyun.T182.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出しColumn.ColumnName) = rowFrom.A001_種類_Label_文字枠_Line_線_Shape_四角_Trans_データ項目_Buzai_部材集計_計算式関数区分_書出し
                    rowTo(ds_Hyoujyun.T182.I000_ID枝番_0_印刷_1_テキスト書出しColumn.ColumnName) = rowFrom.I000_ID枝番_0_印刷_1_テキスト書出し
                    rowTo(ds_Hyoujyun.T182.L001_インデックスColumn.ColumnName) = rowFrom.L001_インデックス
                    ' The template columns can be null, and their typed getters throw on DBNull,
                    ' so each one is copied only when it has a value. Otherwise the new row keeps
                    ' its column default.
                    If rowFrom.IsE010_テンプレート１Null = False Then
                        rowTo(ds_Hyoujyun.T182.E010_テンプレート１Column.ColumnName) = rowFrom.E010_テンプレート１
                    End If
                    If rowFrom.IsE011_テンプレート２Null = False Then
                        rowTo(ds_Hyoujyun.T182.E011_テンプレート２Column.ColumnName) = rowFrom.E011_テンプレート２
                    End If
                    If rowFrom.IsE012_テンプレート３Null = False Then
                        rowTo(ds_Hyoujyun.T182.E012_テンプレート３Column.ColumnName) = rowFrom.E012_テンプレート３
                    End If
                    If rowFrom.IsE013_テンプレート４Null = False Then
                        rowTo(ds_Hyoujyun.T182.E013_テンプレート４Column.ColumnName) = rowFrom.E013_テンプレート４
                    End If
                    ' Each copy enters T182 as an Added row with the same A000, A001, I000 and
                    ' L001 as its source but with L000 set to ToL000.
                    ds_Hyoujyun.T182.Rows.Add(rowTo)
                Next
            End If
            Return True
        Catch ex As Exception
            ' Every exception, including the ApplicationException thrown by Delete_T182_L000, ends
            ' here and is reported only as False.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Marks every live T182 row with the given design number for deletion. It returns True if at
    ''' least one row matched, and False if none matched or the table object is missing.
    ''' </summary>
    Public Function Delete_T182_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T182 Is Nothing Then Return False
            ' ToArray takes a snapshot of the matches before deleting. Deleting an Added row
            ' removes it from the table, which would break enumeration of the live query. Rows
            ' already marked Deleted are skipped, because reading their L000 would throw
            ' DeletedRowInaccessibleException.
            Dim rows = ds_Hyoujyun.T182.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = L000).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) Is Nothing = False Then
                        ' A row that was Added and never saved is removed from the table at once.
                        ' A loaded row is only marked Deleted, and its DELETE is sent on the next
                        ' T182_Update.
                        rows(i).Delete()
                    End If
                Next
                Return True
            End If
            ' No matching rows is reported as False, not as an error, so callers can tell an empty
            ' delete from one that removed rows.
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Deletes every live T182 row whose design number lies in the inclusive range UNDER_L000 to
    ''' ORVER_L000. For example, 10 and 20 remove designs 10 through 20, including both ends. If
    ''' UNDER_L000 is greater than ORVER_L000 nothing matches and the method returns False.
    ''' </summary>
    Public Function Delete_T182_UNDER_L000_AND_ORVER_L000(ByVal ds_Hyoujyun As DataSet_Hyoujyun, ByVal UNDER_L000 As Integer, ByVal ORVER_L000 As Integer) As Boolean
        Try
            If ds_Hyoujyun.T182 Is Nothing Then Return False
            ' As in Delete_T182_L000, ToArray fixes the matches before any Delete call changes the
            ' table, and rows already marked Deleted are skipped.
            Dim rows = ds_Hyoujyun.T182.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No >= UNDER_L000 AndAlso c.L000_設計書No <= ORVER_L000).ToArray
            If rows.Count > 0 Then
                For i As Integer = 0 To rows.Count - 1
                    If rows(i) Is Nothing = False Then
                        rows(i).Delete()
                    End If
                Next
                ' True means at least one row in the range was deleted or marked for deletion.
                ' Nothing reaches the database until T182_Update runs.
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function
End Class
