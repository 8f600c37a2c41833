' Binds one design document to its row in table T130 of the shared standard dataset, instead of
' the base class's own tables. SetInstance_form_DataSet looks up the row by 設計書No, keeps it in
' _drT130Row and copies each non-null column into _T030_設計書. The PropertyChange overrides then
' write edits from _T030_設計書 back into that row. save_Database derives the four 積算 presence flags
' from the child view model and pushes the dataset to the database. Most overrides that write to
' _drT130Row assume SetInstance_form_DataSet has already found a row.
Imports System.Windows
Imports FenleTra.Common

Public Class ViewModel_T030_設計書_Master_標準
    Inherits ViewModel_T030_設計書

    ''' <summary>
    ''' Data manager for the standard database, built from Global_Variable.CS_Hyoujyun; it does the
    ''' T130 lookup and the T130_Update write.
    ''' </summary>
    Dim _dm_Hyojun As Model.DataManager_Hyoujyun
    ''' <summary>
    ''' Application-wide standard dataset taken from Application.Current.Properties; the T130 lookup
    ''' fills rows into it and save_Database sends it back to the database.
    ''' </summary>
    Dim _dsHyojun As Model.DataSet_Hyoujyun
    ''' <summary>
    ''' Set only by the constructor that takes a calculation-settings row; stays Nothing when the
    ''' 設計書No constructor is used.
    ''' </summary>
    Dim _row_keisanSetteiMaster As Model.Row_KeisanSetteiMaster
    ''' <summary>
    ''' The one T130 row this view model edits. It stays Nothing until SetInstance_form_DataSet
    ''' succeeds.
    ''' </summary>
    Dim _drT130Row As Model.DataSet_Hyoujyun.T130Row

    ''' <summary>
    ''' 工事集計表を前提としないViewModel_Work
    '''  使用不可　Form_T020用
    ''' </summary>
    Public Sub New(ByVal arg設計書No As Integer)
        ' The base class is given only the 設計書No; _row_keisanSetteiMaster is left Nothing here.
        MyBase.New(arg設計書No)
        _dm_Hyojun = New Model.DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
        ' TryCast yields Nothing if the "dataset_hyoujyun" entry is missing or holds another type,
        ' so later lookups and saves then run against Nothing.
        _dsHyojun = TryCast(Application.Current.Properties("dataset_hyoujyun"), Model.DataSet_Hyoujyun)
    End Sub
    ''' <summary>
    ''' 工事集計表を指定するViewModel_Work
    ''' </summary>
    ''' <param name="row計算設定マスタ"></param>
    Public Sub New(ByVal row計算設定マスタ As Model.Row_KeisanSetteiMaster)

        ' The 設計書No comes from the settings row, so a Nothing argument throws before any field is
        ' set.
        MyBase.New(row計算設定マスタ.L000_設計書No)
        _dm_Hyojun = New Model.DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)
        _dsHyojun = TryCast(Application.Current.Properties("dataset_hyoujyun"), Model.DataSet_Hyoujyun)
        _row_keisanSetteiMaster = row計算設定マスタ

    End Sub

    ''' <summary>
    ''' The child is the 標準 variant of the 積算 view model, keyed by the same 設計書No as this design
    ''' document.
    ''' </summary>
    Protected Overrides Function childViewModel_New() As ViewModel_T031_設計書_積算
        Return New ViewModel_T031_設計書_積算_Master_標準(_T030_設計書.設計書No)
    End Function

    ''' <summary>
    ''' Returns True without loading anything, because SetInstance_form_DataSet reads T130 directly
    ''' through the data manager.
    ''' </summary>
    Protected Overrides Function Fill_DataSet() As Boolean
        Return True
    End Function

    Protected Overrides Function SetInstance_form_DataSet() As Boolean
        Try
            Dim lstU030 As New List(Of Model.DataSet_Sagyo.U030Row)
            Dim lstT130 As New List(Of Model.DataSet_Hyoujyun.T130Row)

            'TableAdapterで直接取得
            If _dm_Hyojun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyojun, lstT130, _T030_設計書.設計書No, _T030_設計書.設計書No) Then
                ' If the list comes back empty, First throws InvalidOperationException; the Catch
                ' below then logs it and returns False.
                _drT130Row = lstT130.First
                ' Each column is copied only when it is not DBNull, because reading a null column
                ' through a typed row property throws. A null column leaves the value already held
                ' in _T030_設計書 as it was.
                If _drT130Row.IsL001_初期値設定_元設計書NoNull() Then
                    'nop
                Else
                    _T030_設計書.T030_L001_初期値設定_元設計書No = _drT130Row.L001_初期値設定_元設計書No
                End If
                If _drT130Row.IsL013_リンク設計書IDNull() Then
                    'nop
                Else
                    _T030_設計書.T030_L013_ﾘﾝｸ設計書ID = _drT130Row.L013_リンク設計書ID
                End If
                If _drT130Row.IsA008_初期値名称Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A008_初期値名称 = _drT130Row.A008_初期値名称
                End If
                If _drT130Row.IsI012_入力支援モード_0_その他_1_変更_2出来高Null() Then
                    'nop
                Else
                    _T030_設計書.T030_I012_入力支援モード = _drT130Row.I012_入力支援モード_0_その他_1_変更_2出来高
                End If
                If _drT130Row.IsI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計Null() Then
                    'nop
                Else
                    _T030_設計書.T030_I014_経費算定方法 = _drT130Row.I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計
                End If
                If _drT130Row.IsA021_工事名1Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A021_工事名1 = _drT130Row.A021_工事名1
                End If
                If _drT130Row.IsA022_工事名2Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A022_工事名2 = _drT130Row.A022_工事名2
                End If
                If _drT130Row.IsA023_工事場所1Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A023_工事場所1 = _drT130Row.A023_工事場所1
                End If
                If _drT130Row.IsA024_工事場所2Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A024_工事場所2 = _drT130Row.A024_工事場所2
                End If
                If _drT130Row.IsA027_暗証番号_データ読込Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A027_暗証番号_データ読込 = _drT130Row.A027_暗証番号_データ読込
                End If
                If _drT130Row.IsA028_暗証番号_データ更新Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A028_暗証番号_データ更新 = _drT130Row.A028_暗証番号_データ更新
                End If
                If _drT130Row.IsA032_路線名Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A032_路線名 = _drT130Row.A032_路線名
                End If
                If _drT130Row.IsM010_備考_表紙Null() Then
                    'nop
                Else
                    _T030_設計書.T030_M010_備考_表紙 = _drT130Row.M010_備考_表紙
                End If
                If _drT130Row.IsA020_事業名Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A020_事業名 = _drT130Row.A020_事業名
                End If
                If _drT130Row.IsA025_発注者名Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A025_発注者名 = _drT130Row.A025_発注者名
                End If
                If _drT130Row.IsA026_事業者名Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A026_事業者名 = _drT130Row.A026_事業者名
                End If
                If _drT130Row.IsA029_設計者名Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A029_設計者名 = _drT130Row.A029_設計者名
                End If
                If _drT130Row.IsA030_設計書番号Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A030_設計書番号 = _drT130Row.A030_設計書番号
                End If
                If _drT130Row.IsA031_工事区分Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A031_工事区分 = _drT130Row.A031_工事区分
                End If
                If _drT130Row.IsA033_代理人Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A033_代理人 = _drT130Row.A033_代理人
                End If
                If _drT130Row.IsA035_積算表示Null() Then
                    'nop
                Else
                    _T030_設計書.T030_A035_積算表示 = _drT130Row.A035_積算表示
                End If
                If _drT130Row.IsM011_備考Null() Then
                    'nop
                Else
                    _T030_設計書.T030_M011_備考 = _drT130Row.M011_備考
                End If
                If _drT130Row.IsD014_設計日Null() Then
                    'nop
                Else
                    _T030_設計書.T030_D014_設計日 = _drT130Row.D014_設計日
                End If
                If _drT130Row.IsD016_更新日Null() Then
                    'nop
                Else
                    ' The row's D016 column feeds the base class's plain 更新日 property, not a
                    ' T030_-prefixed one.
                    _T030_設計書.更新日 = _drT130Row.D016_更新日
                End If
                If _drT130Row.IsD018_入札日Null() Then
                    'nop
                Else
                    _T030_設計書.T030_D018_入札日 = _drT130Row.D018_入札日
                End If
                If _drT130Row.IsD012_工期開始Null() Then
                    'nop
                Else
                    _T030_設計書.T030_D012_工期開始 = _drT130Row.D012_工期開始
                End If
                If _drT130Row.IsD013_工期終了Null() Then
                    'nop
                Else
                    _T030_設計書.T030_D013_工期終了 = _drT130Row.D013_工期終了
                End If
                If _drT130Row.IsD011_起工年度Null() Then
                    'nop
                Else
                    _T030_設計書.T030_D011_起工年度 = _drT130Row.D011_起工年度
                End If
                If _drT130Row.IsD010_事業年度Null() Then
                    'nop
                Else
                    _T030_設計書.T030_D010_事業年度 = _drT130Row.D010_事業年度
                End If
                ' M015 holds keyed settings text. The report pattern ID is looked up under
                ' "パターンID" first and, only if that fails, under "帳票パターンID".
                If _drT130Row.IsM015_M_予備1Null() Then
                    'ニュアンスを変えたデータ対応
                Else
                    Dim wri As New ViewModel_Innsatu
                    Dim _flg As Boolean = False
                    If wri.getDic定数(_drT130Row.M015_M_予備1, "パターンID", _T030_設計書.T030_M015_帳票パターン_ID) Then
                        _flg = True
                    Else
                        If wri.getDic定数(_drT130Row.M015_M_予備1, "帳票パターンID", _T030_設計書.T030_M015_帳票パターン_ID) Then
                            _flg = True
                        End If
                    End If
                    ' The 標準ユーザー marker is set only when one of the two lookups reports success.
                    ' For example, an ID of "標準A" gives "0" and "ユーザー1" gives "Z"; when neither
                    ' lookup succeeds, the marker keeps its previous value.
                    If _flg Then
                        If _T030_設計書.T030_M015_帳票パターン_ID.StartsWith("標準") Then
                            _T030_設計書.T030_M015_帳票パターン_標準ユーザー = "0"
                        Else
                            _T030_設計書.T030_M015_帳票パターン_標準ユーザー = "Z"
                        End If
                    End If
                    ' The raw M015 text is stored whatever the lookups returned, so the full
                    ' settings string travels with the document.
                    _T030_設計書.T030_M015 = _drT130Row.M015_M_予備1
                End If

                ' M900 is another keyed text; three named values are copied out as they are.
                If _drT130Row.IsM900_M_予備2Null() Then
                    'nop
                Else
                    Dim sdata As New ObraNex.DalviLin
                    _T030_設計書.T030_M900_表示設定 = sdata.PrmGet(_drT130Row.M900_M_予備2, "表示設定")
                    _T030_設計書.T030_M900_事業区分_L023 = sdata.PrmGet(_drT130Row.M900_M_予備2, "事業区分_L023")
                    _T030_設計書.T030_M900_事業区分_L024 = sdata.PrmGet(_drT130Row.M900_M_予備2, "事業区分_L024")
                    ' The manual-update flag is True only when the extracted value equals "True".
                    ' Any other result, such as "true" or an empty string, gives False.
                    If sdata.PrmGet(_drT130Row.M900_M_予備2, "表示設定_手動更新") = "True" Then
                        _T030_設計書.T030_M900_表示設定_手動更新 = True
                    Else
                        _T030_設計書.T030_M900_表示設定_手動更新 = False
                    End If
                End If
                ' Returns True even when every column was null, because finding the row is what
                ' counts as success.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Failures are logged to both the event log and the file log as warnings, with the
            ' exception message only, and the method returns False.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, LogApli.Align)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, LogApli.Align)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The body is empty, so the function returns False, Boolean's default value. Edits to 初期値名称
    ''' are never written to the row.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A008_初期値名称() As Boolean
    End Function

    ''' <summary>
    ''' プロパティーチャンジではなく単なる書き込み
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A010_積算1タイトル(ByVal 積算タイトル As String) As Boolean
        ' This writes straight to _drT130Row with no Nothing check, so it needs a row to have been
        ' loaded first.
        _drT130Row.A010_積算1_タイトル = 積算タイトル
    End Function
    ''' <summary>
    ''' プロパティーチャンジではなく単なる書き込み
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A011_積算2タイトル(ByVal 積算タイトル As String) As Boolean
        _drT130Row.A011_積算2_タイトル = 積算タイトル
    End Function

    ''' <summary>
    ''' プロパティーチャンジではなく単なる書き込み
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A012_積算3タイトル(ByVal 積算タイトル As String) As Boolean
        _drT130Row.A012_積算3_タイトル = 積算タイトル
    End Function
    ''' <summary>
    ''' プロパティーチャンジではなく単なる書き込み
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A013_積算4タイトル(ByVal 積算タイトル As String) As Boolean
        _drT130Row.A013_積算4_タイトル = 積算タイトル
    End Function

    ''' <summary>
    ''' The Nothing check lets edits made before a row is loaded, or after a failed load, pass
    ''' silently without throwing.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_I012_入力支援モード() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            ' CShort narrows the value into the Short column. A value outside -32768..32767 throws
            ' OverflowException, which this method does not catch.
            _drT130Row.I012_入力支援モード_0_その他_1_変更_2出来高 = CShort(_T030_設計書.T030_I012_入力支援モード)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the 経費算定方法 value back into the row as a Short, the same way as 入力支援モード, skipping the
    ''' write when no row is loaded.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_I014_経費算定方法() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計 = CShort(_T030_設計書.T030_I014_経費算定方法)
        End If
    End Function

    ''' <summary>
    ''' The methods from here to 備考 share one pattern: copy one property from _T030_設計書 into the
    ''' matching T130 column when a row is loaded, then return True.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A021_工事名1() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A021_工事名1 = _T030_設計書.T030_A021_工事名1
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A022_工事名2() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A022_工事名2 = _T030_設計書.T030_A022_工事名2
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A023_工事場所1() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A023_工事場所1 = _T030_設計書.T030_A023_工事場所1
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A024_工事場所2() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A024_工事場所2 = _T030_設計書.T030_A024_工事場所2
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A032_路線名() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A032_路線名 = _T030_設計書.T030_A032_路線名
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_M010_備考_表紙() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.M010_備考_表紙 = _T030_設計書.T030_M010_備考_表紙
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A020_事業名() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A020_事業名 = _T030_設計書.T030_A020_事業名
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A025_発注者名() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A025_発注者名 = _T030_設計書.T030_A025_発注者名
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A026_事業者名() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A026_事業者名 = _T030_設計書.T030_A026_事業者名
        End If
        Return True
    End Function
    ''' <summary>
    ''' The read password is written back through the same pattern, with the value copied as it
    ''' stands.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A027_暗証番号_データ読込() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A027_暗証番号_データ読込 = _T030_設計書.T030_A027_暗証番号_データ読込
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A028_暗証番号_データ更新() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A028_暗証番号_データ更新 = _T030_設計書.T030_A028_暗証番号_データ更新
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A029_設計者名() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A029_設計者名 = _T030_設計書.T030_A029_設計者名
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A030_設計書番号() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A030_設計書番号 = _T030_設計書.T030_A030_設計書番号
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A031_工事区分() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A031_工事区分 = _T030_設計書.T030_A031_工事区分
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A033_代理人() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A033_代理人 = _T030_設計書.T030_A033_代理人
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_A035_積算表示() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.A035_積算表示 = _T030_設計書.T030_A035_積算表示
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_M011_備考() As Boolean
        If _drT130Row Is Nothing Then
            'nop
        Else
            _drT130Row.M011_備考 = _T030_設計書.T030_M011_備考
        End If
        Return True
    End Function

    ''' <summary>
    ''' A date equal to Nothing (DateTime's default value) is stored as DBNull rather than as that
    ''' date. This keeps the null/non-null round trip with SetInstance_form_DataSet consistent.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_D014_設計日() As Boolean
        If _T030_設計書.T030_D014_設計日 = Nothing Then
            ' No check for a loaded row is made here, so calling this before a successful load
            ' throws NullReferenceException.
            _drT130Row.SetD014_設計日Null()
        Else
            _drT130Row.D014_設計日 = _T030_設計書.T030_D014_設計日

        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_D016_更新日() As Boolean
        ' Same rule for the 更新日 column: the default value clears the column, and anything else is
        ' written as it is.
        If _T030_設計書.更新日 = Nothing Then
            _drT130Row.SetD016_更新日Null()
        Else
            _drT130Row.D016_更新日 = _T030_設計書.更新日
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_D018_入札日() As Boolean
        If _T030_設計書.T030_D018_入札日 = Nothing Then
            _drT130Row.SetD018_入札日Null()
        Else
            _drT130Row.D018_入札日 = _T030_設計書.T030_D018_入札日
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_D012_工期開始() As Boolean
        If _T030_設計書.T030_D012_工期開始 = Nothing Then
            _drT130Row.SetD012_工期開始Null()
        Else
            _drT130Row.D012_工期開始 = _T030_設計書.T030_D012_工期開始
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_D013_工期終了() As Boolean
        If _T030_設計書.T030_D013_工期終了 = Nothing Then
            _drT130Row.SetD013_工期終了Null()
        Else
            _drT130Row.D013_工期終了 = _T030_設計書.T030_D013_工期終了
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_D011_起工年度() As Boolean
        ' Nothing compared to the year property means that type's default value, for example 0 if
        ' the property is numeric, so that value clears the column instead of being stored.
        If _T030_設計書.T030_D011_起工年度 = Nothing Then
            _drT130Row.SetD011_起工年度Null()
        Else
            _drT130Row.D011_起工年度 = _T030_設計書.T030_D011_起工年度
        End If
        Return True
    End Function

    Protected Overrides Function PropertyChange_T030_D010_事業年度() As Boolean
        If _T030_設計書.T030_D010_事業年度 = Nothing Then
            _drT130Row.SetD010_事業年度Null()
        Else
            _drT130Row.D010_事業年度 = _T030_設計書.T030_D010_事業年度
        End If
        Return True
    End Function

    ''' <summary>
    ''' The empty body means the function returns False and the row's M015 column is not updated
    ''' from here.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_M015_帳票パターン(ByVal セットする文字 As String) As Boolean

    End Function
    Protected Overrides Function PropertyChange_T030_M900(ByVal セットする文字 As String) As Boolean

    End Function

    ''' <summary>
    ''' The empty body returns Nothing for a String, unlike getM015, which returns an empty string
    ''' for a null column.
    ''' </summary>
    Protected Overrides Function getM900() As String

    End Function
    ''' <summary>
    ''' This reads the live row, so it reflects any write made to M015 since the load; it throws if
    ''' no row is loaded.
    ''' </summary>
    Protected Overrides Function getM015() As String
        If _drT130Row.IsM015_M_予備1Null Then
            Return ""
        Else
            Return _drT130Row.M015_M_予備1
        End If
    End Function

    ''' <summary>
    ''' The three 積算 dataset hooks have empty bodies and return False, Boolean's default; 積算 data
    ''' for this variant is handled by the child view model.
    ''' </summary>
    Protected Overrides Function New積算_Dataset(ByVal arg積算ID As Integer) As Boolean
    End Function

    Protected Overrides Function clone積算_Dataset(ByVal source積算ID As Integer, ByVal create積算ID As Integer) As Boolean

    End Function

    Protected Overrides Function remove積算_Dataset(ByVal arg積算ID As Integer) As Boolean

    End Function

    ''' <summary>
    ''' Before saving, each flag Y010 to Y013 is recomputed from the child's current 積算 list, using
    ''' 積算ID 0 to 3 in order. For example, a list holding IDs 0 and 2 sets Y010 and Y012 True and
    ''' Y011 and Y013 False; an empty list sets all four False.
    ''' </summary>
    Public Overrides Function save_Database() As Boolean

        If (From c In childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where c.T031_L001_積算ID = 0).Count > 0 Then
            _drT130Row.Y010_積算1 = True
        Else
            _drT130Row.Y010_積算1 = False
        End If
        If (From c In childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where c.T031_L001_積算ID = 1).Count > 0 Then
            _drT130Row.Y011_積算2 = True
        Else
            _drT130Row.Y011_積算2 = False
        End If
        If (From c In childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where c.T031_L001_積算ID = 2).Count > 0 Then
            _drT130Row.Y012_積算3 = True
        Else
            _drT130Row.Y012_積算3 = False
        End If
        If (From c In childViewModel_T031_設計書_積算.lstT031_設計書_積算 Where c.T031_L001_積算ID = 3).Count > 0 Then
            _drT130Row.Y013_積算4 = True
        Else
            _drT130Row.Y013_積算4 = False
        End If

        ' The whole standard dataset is passed to T130_Update, and its result becomes this
        ' method's result.
        Return _dm_Hyojun.T130_Update(_dsHyojun)
    End Function
    Public Overrides Function save_DataBaseAll() As Boolean
        ' The child's 積算 data is saved first. If that fails, this row is not written and False is
        ' returned.
        If childViewModel_T031_設計書_積算.save_DataSet Then
            Return save_Database()
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns True without touching T041; this variant has no automatic-load file data to fill.
    ''' </summary>
    Protected Overrides Function T041Fill自動読込設計書ファイルData() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Also returns True without any T041 work, so callers that save always see success for this
    ''' step.
    ''' </summary>
    Protected Overrides Function T041Update自動読込設計書ファイルData() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Returns Nothing, meaning no lzh file bytes exist for this variant. Callers must handle a
    ''' Nothing array.
    ''' </summary>
    Protected Overrides Function Get自動読込設計書lzhファイルFromT041Row() As Byte()
        Return Nothing
    End Function


End Class
