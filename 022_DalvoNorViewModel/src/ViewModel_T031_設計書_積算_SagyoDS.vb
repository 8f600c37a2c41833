' Loads the estimate rows of one design document from a sagyo dataset that is shared through the
' application's properties, and turns them into view-model rows. The constructor records the
' design number. SetInstance_from_DataSet asks the data manager for the matching U031 rows,
' converts each one with SetInstance_from_DataSet_Sub, and sorts the results into three lists by
' their estimate number. Fill_DataSet loads nothing itself, so the shared dataset must already be
' filled before SetInstance_from_DataSet runs.
Imports FenleTra.Common
Imports System.Windows
Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
  Inherits ViewModel_T031_設計書_積算

  Public Sub New(ByVal arg設計書No As Int32)
    _dm_Sagyo = New DataManager_Sagyo(Global_Variable.CS_Sagyo)
    ' TryCast yields Nothing when the property is absent or holds another type, and that Nothing
    ' is what gets passed to the data manager later.
    _dsSagyo = TryCast(Application.Current.Properties("dataset_sagyo"), DataSet_Sagyo)
    Me.設計書No = arg設計書No
  End Sub

  ''' <summary>
  ''' The rows come from the dataset that is already held in the application properties, so there is
  ''' nothing to load here and the override always reports success.
  ''' </summary>
  Protected Overrides Function Fill_DataSet() As Boolean
    Return True
  End Function

  Protected Overrides Function SetInstance_from_DataSet() As Boolean
    Dim lst_u031 As New List(Of DataSet_Sagyo.U031Row)
    ' When the lookup returns False, no rows are added and the method falls through to the count
    ' check below.
    If _dm_Sagyo.GetList_U031_L000(_dsSagyo, lst_u031, Me.設計書No) Then

      For Each row As DataSet_Sagyo.U031Row In lst_u031
        Try
          Dim sekkei_koumoku As New Row_T031_設計書_積算
          sekkei_koumoku = SetInstance_from_DataSet_Sub(row)
          ' Classification is first-match. A number from 0 to 積算No最大値 is a normal estimate row, so
          ' a six-digit value only reaches the later branches if it is above that limit. For
          ' example, 130005 (six characters, starting "13") goes to the title list, and 100120
          ' goes to the detail list. Numbers that match no branch, including negative ones, are
          ' dropped.
          If 0 <= row.L001_積算No And row.L001_積算No <= 積算No最大値 Then
            Me.lstT031_設計書_積算.Add(sekkei_koumoku)
          ElseIf row.L001_積算No.ToString.StartsWith("13") And row.L001_積算No.ToString.Length = 6 Then
            Me.lstT031_複数設計書_表題.Add(sekkei_koumoku)
          ElseIf row.L001_積算No.ToString.StartsWith("10") And row.L001_積算No.ToString.Length = 6 Then
            Me.lstT031_複数設計書_明細.Add(sekkei_koumoku)
          End If
        Catch ex As Exception
          myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
          myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try
      Next
    End If

    ' The result depends only on the main estimate list. A document that yields only title or
    ' detail rows still returns False.
    If Me.lstT031_設計書_積算.Count > 0 Then
      Return True
    Else
      Return False
    End If
  End Function

  ''' <summary>
  ''' Copies each non-null column onto a new row object and leaves null columns at the row's
  ''' defaults. On any exception it logs a warning and returns Nothing.
  ''' </summary>
  Private Function SetInstance_from_DataSet_Sub(ByVal row As DataSet_Sagyo.U031Row) As Row_T031_設計書_積算
    Try
      Dim row_t031 As New Row_T031_設計書_積算

      row_t031.T031_L001_積算ID = row.L001_積算No

      If Not row.IsA010_経費近接項目_子設計書基本情報_子設計書番号Null() Then row_t031.T031_A010_工事費番号 = row.A010_経費近接項目_子設計書基本情報_子設計書番号
      If Not row.IsA017_予備_子設計書基本情報_工事名称1Null() Then row_t031.T031_A017_工事費名 = row.A017_予備_子設計書基本情報_工事名称1
      If Not row.IsA030_機械運転_明細数量端数処理1_損料Null() Then row_t031.T031_A030_グループ名 = row.A030_機械運転_明細数量端数処理1_損料

      If Not row.IsA035_A_予備2Null() Then
        ' For strings longer than three characters, the character at index 1 becomes the
        ' standard-user value and everything from index 3 onward becomes the ID. For example,
        ' "[1]42" gives "1" and "42". Shorter strings leave both fields unset. The same split is
        ' used for A036, A042 and A044.
        If row.A035_A_予備2.Length > 3 Then
          row_t031.T031_A035_発注者マスター_階層標準ユーザー = row.A035_A_予備2.Substring(1, 1)
          row_t031.T031_A035_発注者マスター_階層ID = row.A035_A_予備2.Substring(3)
        End If
      End If

      If Not row.IsA036_A_予備3Null() Then
        If row.A036_A_予備3.Length > 3 Then
          row_t031.T031_A036_発注者マスター_標準ユーザー = row.A036_A_予備3.Substring(1, 1)
          row_t031.T031_A036_発注者マスター_ID = row.A036_A_予備3.Substring(3)
        End If
      End If

      Dim int As Int32
      If Not row.IsA037_A_予備4Null() Then
        ' A value that does not parse as Int32 is ignored, so the apply date keeps its default.
        If Int32.TryParse(row.A037_A_予備4, int) Then
          row_t031.T031_A037_単価適用日 = int
        End If
      End If

      If Not row.IsA039_A_予備6Null() Then row_t031.T031_A039_単価地区 = row.A039_A_予備6

      If Not row.IsD000_対象年月日Null() Then row_t031.T031_D000_歩掛年月日 = row.D000_対象年月日
      If Not row.IsM025_M_予備5Null() Then row_t031.T031_M025_歩掛年月日_履歴 = row.M025_M_予備5  '2019/04/16 追加

      If Not row.IsA042_A_予備9Null() Then
        If row.A042_A_予備9.Length > 3 Then
          row_t031.T031_A042_計算設定マスター_標準ユーザー = row.A042_A_予備9.Substring(1, 1)
          row_t031.T031_A042_計算設定マスター_ID = row.A042_A_予備9.Substring(3)
        End If
      End If

      If Not row.IsA043_A_予備10Null() Then row_t031.T031_A043_計算設定マスター_キーワード = row.A043_A_予備10  '2023/12/08 追加

      ' M900 holds several named parameters that PrmGet reads by key. Set週休補正係数 receives the same
      ' raw string.
      If Not row.IsM900_M_予備8Null() Then
        Dim sstd As New ObraNex.DalviLin
        row_t031.T031_M900_施工パッケージ設定 = sstd.PrmGet(row.M900_M_予備8, "施工パッケージ設定")
        row_t031.T031_M900_週休補正区分 = sstd.PrmGet(row.M900_M_予備8, "週休補正区分")
        row_t031.Set週休補正係数(row.M900_M_予備8)
        row_t031.T031_M900_工種別歩掛年度 = sstd.PrmGet(row.M900_M_予備8, "工種別歩掛年度")
      End If

      If Not row.IsA044_A_予備11Null Then
        If row.A044_A_予備11.Length > 3 Then
          row_t031.T031_A044_経費区分マスター_階層標準ユーザー = row.A044_A_予備11.Substring(1, 1)
          row_t031.T031_A044_経費区分マスター_階層ID = row.A044_A_予備11.Substring(3)
        End If
      End If


      If Not row.IsA007_経費区分標準ユーザーNull() Then row_t031.T031_A007_経費区分マスター_標準ユーザー = row.A007_経費区分標準ユーザー  '2019/09/29 追加
      If Not row.IsA001_経費区分IDNull() Then row_t031.T031_A001_経費区分マスター_ID = row.A001_経費区分ID
      If Not row.IsA006_経費区分区分Null() Then row_t031.T031_A006_経費区分マスター_区分 = row.A006_経費区分区分
      If Not row.IsA008_経費区分TypeNull() Then row_t031.T031_A008_経費区分マスター_タイプ = row.A008_経費区分Type
      If Not row.IsA011_経費区分名称_子設計書基本情報_事業名称タイトルNull() Then row_t031.T031_A011_経費区分マスター_名称 = row.A011_経費区分名称_子設計書基本情報_事業名称タイトル
      If Not row.IsA012_経費区分規格_子設計書基本情報_工事名称タイトルNull() Then row_t031.T031_A012_経費区分マスター_規格 = row.A012_経費区分規格_子設計書基本情報_工事名称タイトル  '2019/09/26 追加
      If Not row.IsD001_経費区分対象年月日Null() Then row_t031.T031_D001_経費区分マスター_対象年月日 = row.D001_経費区分対象年月日

      If Not row.IsM900_M_予備8Null() Then
        Dim sstd As New ObraNex.DalviLin
        ' This is an exact, case-sensitive match, so only "True" turns the flag on. "true", an
        ' empty value, or a missing key all give False.
        If sstd.PrmGet(row.M900_M_予備8, "単価詳細設定_手動更新") = "True" Then
          row_t031.T031_M900_単価詳細設定_手動更新 = True
        Else
          row_t031.T031_M900_単価詳細設定_手動更新 = False
        End If
      End If

      If Not row.IsA015_単価パターン名称_子設計書基本情報_事業者名Null() Then
        ' Strings of length three or more lose their first character. Strings of one or two
        ' characters leave the pattern name unset.
        If row.A015_単価パターン名称_子設計書基本情報_事業者名.Length > 2 Then
          row_t031.T031_A015_単価パターン名称 = row.A015_単価パターン名称_子設計書基本情報_事業者名.Substring(1)  '2020/08/25 修正
        End If
      End If

      ' Each non-null basic unit price is stored under its rank, from 1 to 20. Because the row
      ' object is new, each key is added at most once.
      If Not row.IsM100_基礎単価01位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(1, row.M100_基礎単価01位)
      If Not row.IsM101_基礎単価02位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(2, row.M101_基礎単価02位)
      If Not row.IsM102_基礎単価03位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(3, row.M102_基礎単価03位)
      If Not row.IsM103_基礎単価04位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(4, row.M103_基礎単価04位)
      If Not row.IsM104_基礎単価05位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(5, row.M104_基礎単価05位)
      If Not row.IsM105_基礎単価06位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(6, row.M105_基礎単価06位)
      If Not row.IsM106_基礎単価07位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(7, row.M106_基礎単価07位)
      If Not row.IsM107_基礎単価08位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(8, row.M107_基礎単価08位)
      If Not row.IsM108_基礎単価09位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(9, row.M108_基礎単価09位)
      If Not row.IsM109_基礎単価10位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(10, row.M109_基礎単価10位)
      If Not row.IsM110_基礎単価11位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(11, row.M110_基礎単価11位)
      If Not row.IsM111_基礎単価12位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(12, row.M111_基礎単価12位)
      If Not row.IsM112_基礎単価13位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(13, row.M112_基礎単価13位)
      If Not row.IsM113_基礎単価14位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(14, row.M113_基礎単価14位)
      If Not row.IsM114_基礎単価15位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(15, row.M114_基礎単価15位)
      If Not row.IsM115_基礎単価16位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(16, row.M115_基礎単価16位)
      If Not row.IsM116_基礎単価17位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(17, row.M116_基礎単価17位)
      If Not row.IsM117_基礎単価18位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(18, row.M117_基礎単価18位)
      If Not row.IsM118_基礎単価19位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(19, row.M118_基礎単価19位)
      If Not row.IsM119_基礎単価20位Null() Then row_t031.T031_単価詳細設定_基礎01_20.Add(20, row.M119_基礎単価20位)

      ' The loss unit prices follow the same scheme under ranks 1 to 10.
      If Not row.IsM150_損料単価01位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(1, row.M150_損料単価01位)
      If Not row.IsM151_損料単価02位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(2, row.M151_損料単価02位)
      If Not row.IsM152_損料単価03位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(3, row.M152_損料単価03位)
      If Not row.IsM153_損料単価04位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(4, row.M153_損料単価04位)
      If Not row.IsM154_損料単価05位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(5, row.M154_損料単価05位)
      If Not row.IsM155_損料単価06位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(6, row.M155_損料単価06位)
      If Not row.IsM156_損料単価07位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(7, row.M156_損料単価07位)
      If Not row.IsM157_損料単価08位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(8, row.M157_損料単価08位)
      If Not row.IsM158_損料単価09位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(9, row.M158_損料単価09位)
      If Not row.IsM159_損料単価10位Null() Then row_t031.T031_単価詳細設定_損料01_10.Add(10, row.M159_損料単価10位)

      '2019/09/20 追加
      SetT031_設計書_積算FromDataSet_SagyoU031Row(row, row_t031)

      ' The row is returned only after the shared mapping routine above has filled in its
      ' remaining fields from the same U031 row.
      Return row_t031
    Catch ex As Exception
      myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
      myFilelog.Append(ex.Message, EventLogEntryType.Warning)
    End Try
    ' Reached only after a caught exception. The caller adds whatever this method returns to one
    ' of its lists.
    Return Nothing
  End Function

End Class
