''' <summary>
''' Keeps one design document's header and estimate data in a DataSet_Sagyo that is shared through
''' the application properties, and moves values both ways between that dataset and the inherited
''' _T030_設計書 model. Fill_DataSet loads the U030 header and U031 estimate rows for the document, and
''' SetInstance_form_DataSet then copies every non-null header column into the model. Each
''' PropertyChange override writes one model value back into U030(0), so all of them need that row
''' to be loaded first. The clone and remove overrides copy or delete one estimate's rows across
''' U031, U000 and U040 to U043, and roll those tables back with RejectChanges when an exception
''' occurs. The save methods push the header, the U041 template row or the whole dataset to the
''' database through DataManager_Sagyo.
''' </summary>
Public Class ViewModel_T030_設計書_SagyoDS
    Inherits ViewModel_T030_設計書

    '工事
    Private _dm_Sagyo As DalvoNor.Model.DataManager_Sagyo

    ''' <summary>
    ''' The dataset is not created here but taken from the application's Properties, so every view
    ''' model that reads "dataset_sagyo" works on the same tables and sees this class's pending
    ''' edits.
    ''' </summary>
    Private _dsSagyo As DalvoNor.Model.DataSet_Sagyo

    ''' <summary>
    ''' The base constructor runs first and sets up _T030_設計書 for arg設計書No, which every query below
    ''' uses as its key.
    ''' </summary>
    Public Sub New(arg設計書No As Integer)
        MyBase.New(arg設計書No)

        ' The data manager is built from the shared CS_Sagyo value; all fills, deletes and updates
        ' in this class go through it.
        _dm_Sagyo = New Model.DataManager_Sagyo(Global_Variable.CS_Sagyo)

        ' TryCast yields Nothing when the property is missing or holds another type, and every
        ' later access to _dsSagyo then fails. Any failure inside a Try block is logged, but the
        ' PropertyChange and get methods have no Try.
        _dsSagyo = TryCast(System.Windows.Application.Current.Properties("dataset_sagyo"), Model.DataSet_Sagyo)

    End Sub

    ''' <summary>
    ''' Supplies the Sagyo-specific child view model for the same document number, so the estimate
    ''' list reads from the same shared dataset.
    ''' </summary>
    Protected Overrides Function childViewModel_New() As ViewModel_T031_設計書_積算

        Return New ViewModel_T031_設計書_積算_SagyoDS(_T030_設計書.設計書No)
    End Function

#Region "データセットを設定する"
    ''' <summary>
    ''' Loads the header first and loads U031 only if that succeeds, so True means both tables were
    ''' filled for this 設計書No.
    ''' </summary>
    Protected Overrides Function Fill_DataSet() As Boolean

        Try

            If _dm_Sagyo.U030_FillBy_L000(_dsSagyo, _T030_設計書.設計書No) Then
                If _dm_Sagyo.U031_FillBy_L000(_dsSagyo, _T030_設計書.設計書No) Then
                    Return True
                End If
            End If

        Catch ex As Exception
            ' An exception is written to both the event log and the file log as a warning and then
            ' ends in the False return below, the same result as a fill that reported failure.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try

        Return False
    End Function

#End Region

    ''' <summary>
    ''' Copies the first U030 row for the document into the model one column at a time. A column
    ''' that is null in the row is skipped, so the model keeps whatever value it already had for
    ''' that field.
    ''' </summary>
    Protected Overrides Function SetInstance_form_DataSet() As Boolean

        Try
            Dim lst As New List(Of Model.DataSet_Sagyo.U030Row)
            ' GetList_U030_L000 fills lst. If it returns True with an empty list, lst.First throws
            ' InvalidOperationException, and the catch below logs it.
            If _dm_Sagyo.GetList_U030_L000(_dsSagyo, lst, _T030_設計書.設計書No) Then
                If lst.First.IsL001_初期値設定_元設計書NoNull = False Then _T030_設計書.T030_L001_初期値設定_元設計書No = lst.First.L001_初期値設定_元設計書No
                If lst.First.IsL013_リンク設計書IDNull = False Then _T030_設計書.T030_L013_ﾘﾝｸ設計書ID = lst.First.L013_リンク設計書ID
                If lst.First.IsA008_初期値名称Null = False Then _T030_設計書.T030_A008_初期値名称 = lst.First.A008_初期値名称
                If lst.First.IsA010_積算1_タイトルNull = False Then _T030_設計書.T030_A010_積算1タイトル = lst.First.A010_積算1_タイトル
                If lst.First.IsA011_積算2_タイトルNull = False Then _T030_設計書.T030_A011_積算2タイトル = lst.First.A011_積算2_タイトル
                If lst.First.IsA012_積算3_タイトルNull = False Then _T030_設計書.T030_A012_積算3タイトル = lst.First.A012_積算3_タイトル
                If lst.First.IsA013_積算4_タイトルNull = False Then _T030_設計書.T030_A013_積算4タイトル = lst.First.A013_積算4_タイトル
                If lst.First.IsI012_入力支援モード_0_その他_1_変更_2出来高Null = False Then _T030_設計書.T030_I012_入力支援モード = lst.First.I012_入力支援モード_0_その他_1_変更_2出来高
                If lst.First.IsI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計Null = False Then _T030_設計書.T030_I014_経費算定方法 = lst.First.I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計
                If lst.First.IsA021_工事名1Null = False Then _T030_設計書.T030_A021_工事名1 = lst.First.A021_工事名1
                If lst.First.IsA022_工事名2Null = False Then _T030_設計書.T030_A022_工事名2 = lst.First.A022_工事名2
                If lst.First.IsA023_工事場所1Null = False Then _T030_設計書.T030_A023_工事場所1 = lst.First.A023_工事場所1
                If lst.First.IsA024_工事場所2Null = False Then _T030_設計書.T030_A024_工事場所2 = lst.First.A024_工事場所2
                If lst.First.IsA027_暗証番号_データ読込Null = False Then _T030_設計書.T030_A027_暗証番号_データ読込 = lst.First.A027_暗証番号_データ読込
                If lst.First.IsA028_暗証番号_データ更新Null = False Then _T030_設計書.T030_A028_暗証番号_データ更新 = lst.First.A028_暗証番号_データ更新
                If lst.First.IsA032_路線名Null = False Then _T030_設計書.T030_A032_路線名 = lst.First.A032_路線名
                If lst.First.IsM010_備考_表紙Null = False Then _T030_設計書.T030_M010_備考_表紙 = lst.First.M010_備考_表紙


                If lst.First.IsA020_事業名Null = False Then _T030_設計書.T030_A020_事業名 = lst.First.A020_事業名
                If lst.First.IsA025_発注者名Null = False Then _T030_設計書.T030_A025_発注者名 = lst.First.A025_発注者名
                If lst.First.IsA026_事業者名Null = False Then _T030_設計書.T030_A026_事業者名 = lst.First.A026_事業者名
                If lst.First.IsA029_設計者名Null = False Then _T030_設計書.T030_A029_設計者名 = lst.First.A029_設計者名

                If lst.First.IsA030_設計書番号Null = False Then _T030_設計書.T030_A030_設計書番号 = lst.First.A030_設計書番号
                If lst.First.IsA031_工事区分Null = False Then _T030_設計書.T030_A031_工事区分 = lst.First.A031_工事区分

                If lst.First.IsA033_代理人Null = False Then _T030_設計書.T030_A033_代理人 = lst.First.A033_代理人
                If lst.First.IsA035_積算表示Null = False Then _T030_設計書.T030_A035_積算表示 = lst.First.A035_積算表示
                If lst.First.IsM011_備考Null = False Then _T030_設計書.T030_M011_備考 = lst.First.M011_備考

                If lst.First.IsD014_設計日Null = False Then _T030_設計書.T030_D014_設計日 = lst.First.D014_設計日
                ' The row's D016 column goes into the model property 更新日, not into a T030-prefixed
                ' one, and PropertyChange_T030_D016_更新日 writes it back to the same column.
                If lst.First.IsD016_更新日Null = False Then _T030_設計書.更新日 = lst.First.D016_更新日
                If lst.First.IsD018_入札日Null = False Then _T030_設計書.T030_D018_入札日 = lst.First.D018_入札日
                If lst.First.IsD012_工期開始Null = False Then _T030_設計書.T030_D012_工期開始 = lst.First.D012_工期開始
                If lst.First.IsD013_工期終了Null = False Then _T030_設計書.T030_D013_工期終了 = lst.First.D013_工期終了
                If lst.First.IsD011_起工年度Null = False Then _T030_設計書.T030_D011_起工年度 = lst.First.D011_起工年度
                If lst.First.IsD010_事業年度Null = False Then _T030_設計書.T030_D010_事業年度 = lst.First.D010_事業年度

                ' M015 holds a parameter string. The pattern ID is read from it under the key
                ' "パターンID", and the key "帳票パターンID" is tried only if the first lookup fails.
                If lst.First.IsM015_M_予備1Null = False Then

                    Dim msk As New ViewModel_Innsatu
                    Dim bl = False
                    If msk.getDic定数(lst.First.M015_M_予備1, "パターンID", _T030_設計書.T030_M015_帳票パターン_ID) Then
                        bl = True
                    Else
                        If msk.getDic定数(lst.First.M015_M_予備1, "帳票パターンID", _T030_設計書.T030_M015_帳票パターン_ID) Then
                            bl = True
                        End If
                    End If
                    ' The standard/user flag is set only when one of the lookups succeeded. For
                    ' example, an ID that starts with "標準" gives "0" and any other ID gives "Z",
                    ' while a failed lookup leaves the flag unchanged.
                    If bl Then
                        If _T030_設計書.T030_M015_帳票パターン_ID.StartsWith("標準") Then
                            '標準
                            _T030_設計書.T030_M015_帳票パターン_標準ユーザー = "0"
                        Else
                            _T030_設計書.T030_M015_帳票パターン_標準ユーザー = "Z"
                        End If
                    End If
                    ' The raw M015 string is stored whether or not a pattern ID was found, so it
                    ' can be written back unchanged later.
                    _T030_設計書.T030_M015 = lst.First.M015_M_予備1

                End If

                ' M900 is a second parameter string. Each setting is pulled out by key with PrmGet
                ' and stored in its own model property.
                If lst.First.IsM900_M_予備2Null = False Then

                    Dim _dic As New FenleTra.Common.ObraNex.DalviLin

                    _T030_設計書.T030_M900_表示設定 = _dic.PrmGet(lst.First.M900_M_予備2, "表示設定")
                    _T030_設計書.T030_M900_事業区分_L023 = _dic.PrmGet(lst.First.M900_M_予備2, "事業区分_L023")
                    _T030_設計書.T030_M900_事業区分_L024 = _dic.PrmGet(lst.First.M900_M_予備2, "事業区分_L024")

                    ' Only the exact string "True" turns the manual-update flag on. "true", "1" or
                    ' any other result sets it to False.
                    If _dic.PrmGet(lst.First.M900_M_予備2, "表示設定_手動更新") = "True" Then
                        _T030_設計書.T030_M900_表示設定_手動更新 = True
                    Else
                        _T030_設計書.T030_M900_表示設定_手動更新 = False
                    End If

                    _T030_設計書.T030_M900_自動読込基本情報 = _dic.PrmGet(lst.First.M900_M_予備2, "pdf基本情報")
                    _T030_設計書.T030_M900_自動読込歩掛年月 = _dic.PrmGet(lst.First.M900_M_予備2, "pdf歩掛年月")
                    _T030_設計書.T030_M900_パラメータセンタ設定 = _dic.PrmGet(lst.First.M900_M_予備2, "パラメータセンタ設定")
                    _T030_設計書.T030_M900_絞込キーワード = _dic.PrmGet(lst.First.M900_M_予備2, "絞込キーワード")
                End If


                Return True
            Else

                Return False

            End If
        Catch ex As Exception
            ' Nothing is assigned to the function's result on this path, so the exception path
            ' returns False, the default for Boolean, after logging.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

        End Try

    End Function

#Region "プロパティ変更"

    ''' <summary>
    ''' The PropertyChange overrides below each copy one model value into U030(0), the row loaded by
    ''' Fill_DataSet. None of them assigns a return value, so each returns False.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A008_初期値名称() As Boolean

        _dsSagyo.U030(0).A008_初期値名称 = _T030_設計書.T030_A008_初期値名称

    End Function
    ''' <summary>
    ''' The four title overrides take the new title as a parameter instead of reading it from the
    ''' model, so the caller decides what is stored.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A010_積算1タイトル(積算タイトル As String) As Boolean

        _dsSagyo.U030(0).A010_積算1_タイトル = 積算タイトル

    End Function
    Protected Overrides Function PropertyChange_T030_A011_積算2タイトル(積算タイトル As String) As Boolean

        _dsSagyo.U030(0).A011_積算2_タイトル = 積算タイトル

    End Function
    Protected Overrides Function PropertyChange_T030_A012_積算3タイトル(積算タイトル As String) As Boolean

        _dsSagyo.U030(0).A012_積算3_タイトル = 積算タイトル

    End Function
    Protected Overrides Function PropertyChange_T030_A013_積算4タイトル(積算タイトル As String) As Boolean

        _dsSagyo.U030(0).A013_積算4_タイトル = 積算タイトル

    End Function

    Protected Overrides Function PropertyChange_T030_I012_入力支援モード() As Boolean

        ' The column name lists the meanings of the codes: 0 その他, 1 変更, 2 出来高. The value is stored
        ' as the model holds it.
        _dsSagyo.U030(0).I012_入力支援モード_0_その他_1_変更_2出来高 = _T030_設計書.T030_I012_入力支援モード

    End Function
    Protected Overrides Function PropertyChange_T030_I014_経費算定方法() As Boolean

        ' The codes follow the column name: 0 一括算定, 1 子工事に按分, 2 子工事を合計.
        _dsSagyo.U030(0).I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計 = _T030_設計書.T030_I014_経費算定方法

    End Function

    Protected Overrides Function PropertyChange_T030_A021_工事名1() As Boolean

        _dsSagyo.U030(0).A021_工事名1 = _T030_設計書.T030_A021_工事名1

    End Function
    Protected Overrides Function PropertyChange_T030_A022_工事名2() As Boolean

        _dsSagyo.U030(0).A022_工事名2 = _T030_設計書.T030_A022_工事名2

    End Function
    Protected Overrides Function PropertyChange_T030_A023_工事場所1() As Boolean

        _dsSagyo.U030(0).A023_工事場所1 = _T030_設計書.T030_A023_工事場所1

    End Function
    Protected Overrides Function PropertyChange_T030_A024_工事場所2() As Boolean

        _dsSagyo.U030(0).A024_工事場所2 = _T030_設計書.T030_A024_工事場所2

    End Function

    Protected Overrides Function PropertyChange_T030_A027_暗証番号_データ読込() As Boolean

        _dsSagyo.U030(0).A027_暗証番号_データ読込 = _T030_設計書.T030_A027_暗証番号_データ読込

    End Function
    Protected Overrides Function PropertyChange_T030_A028_暗証番号_データ更新() As Boolean

        _dsSagyo.U030(0).A028_暗証番号_データ更新 = _T030_設計書.T030_A028_暗証番号_データ更新

    End Function

    Protected Overrides Function PropertyChange_T030_A032_路線名() As Boolean

        _dsSagyo.U030(0).A032_路線名 = _T030_設計書.T030_A032_路線名

    End Function

    Protected Overrides Function PropertyChange_T030_M010_備考_表紙() As Boolean

        _dsSagyo.U030(0).M010_備考_表紙 = _T030_設計書.T030_M010_備考_表紙

    End Function


    Protected Overrides Function PropertyChange_T030_A020_事業名() As Boolean

        _dsSagyo.U030(0).A020_事業名 = _T030_設計書.T030_A020_事業名

    End Function

    Protected Overrides Function PropertyChange_T030_A025_発注者名() As Boolean

        _dsSagyo.U030(0).A025_発注者名 = _T030_設計書.T030_A025_発注者名

    End Function

    Protected Overrides Function PropertyChange_T030_A026_事業者名() As Boolean

        _dsSagyo.U030(0).A026_事業者名 = _T030_設計書.T030_A026_事業者名

    End Function

    Protected Overrides Function PropertyChange_T030_A029_設計者名() As Boolean

        _dsSagyo.U030(0).A029_設計者名 = _T030_設計書.T030_A029_設計者名

    End Function

    Protected Overrides Function PropertyChange_T030_A030_設計書番号() As Boolean

        _dsSagyo.U030(0).A030_設計書番号 = _T030_設計書.T030_A030_設計書番号

    End Function

    Protected Overrides Function PropertyChange_T030_A031_工事区分() As Boolean

        _dsSagyo.U030(0).A031_工事区分 = _T030_設計書.T030_A031_工事区分

    End Function

    Protected Overrides Function PropertyChange_T030_A033_代理人() As Boolean

        _dsSagyo.U030(0).A033_代理人 = _T030_設計書.T030_A033_代理人

    End Function

    Protected Overrides Function PropertyChange_T030_A035_積算表示() As Boolean

        _dsSagyo.U030(0).A035_積算表示 = _T030_設計書.T030_A035_積算表示

    End Function

    Protected Overrides Function PropertyChange_T030_M011_備考() As Boolean

        _dsSagyo.U030(0).M011_備考 = _T030_設計書.T030_M011_備考

    End Function

    ''' <summary>
    ''' The date overrides all work the same way. A model value equal to Nothing, which is the
    ''' default value for its type, is stored as a database null through the typed SetNull method
    ''' rather than as a date.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_D014_設計日() As Boolean

        If _T030_設計書.T030_D014_設計日 = Nothing Then
            _dsSagyo.U030(0).SetD014_設計日Null()
        Else
            _dsSagyo.U030(0).D014_設計日 = _T030_設計書.T030_D014_設計日
        End If

    End Function
    Protected Overrides Function PropertyChange_T030_D016_更新日() As Boolean

        If _T030_設計書.更新日 = Nothing Then
            _dsSagyo.U030(0).SetD016_更新日Null()
        Else
            _dsSagyo.U030(0).D016_更新日 = _T030_設計書.更新日
        End If

    End Function

    Protected Overrides Function PropertyChange_T030_D018_入札日() As Boolean

        If _T030_設計書.T030_D018_入札日 = Nothing Then
            _dsSagyo.U030(0).SetD018_入札日Null()
        Else
            _dsSagyo.U030(0).D018_入札日 = _T030_設計書.T030_D018_入札日
        End If

    End Function
    Protected Overrides Function PropertyChange_T030_D012_工期開始() As Boolean

        If _T030_設計書.T030_D012_工期開始 = Nothing Then
            _dsSagyo.U030(0).SetD012_工期開始Null()
        Else
            _dsSagyo.U030(0).D012_工期開始 = _T030_設計書.T030_D012_工期開始
        End If

    End Function

    Protected Overrides Function PropertyChange_T030_D013_工期終了() As Boolean

        If _T030_設計書.T030_D013_工期終了 = Nothing Then
            _dsSagyo.U030(0).SetD013_工期終了Null()
        Else
            _dsSagyo.U030(0).D013_工期終了 = _T030_設計書.T030_D013_工期終了
        End If

    End Function
    ''' <summary>
    ''' The same null handling is applied to the fiscal-year columns, so an unset year is saved as
    ''' null and not as a default value.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_D011_起工年度() As Boolean

        If _T030_設計書.T030_D011_起工年度 = Nothing Then
            _dsSagyo.U030(0).SetD011_起工年度Null()
        Else
            _dsSagyo.U030(0).D011_起工年度 = _T030_設計書.T030_D011_起工年度
        End If

    End Function

    Protected Overrides Function PropertyChange_T030_D010_事業年度() As Boolean

        If _T030_設計書.T030_D010_事業年度 = Nothing Then
            _dsSagyo.U030(0).SetD010_事業年度Null()
        Else
            _dsSagyo.U030(0).D010_事業年度 = _T030_設計書.T030_D010_事業年度
        End If

    End Function



    ''' <summary>
    ''' The caller supplies the full M015 parameter string. The model's parsed pattern fields are
    ''' not rebuilt here; SetInstance_form_DataSet parses them only when it loads from the row.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_M015_帳票パターン(セットする文字 As String) As Boolean

        _dsSagyo.U030(0).M015_M_予備1 = セットする文字
    End Function

    ''' <summary>
    ''' The caller supplies the full M900 parameter string, which replaces the stored one
    ''' completely.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_M900(セットする文字 As String) As Boolean

        _dsSagyo.U030(0).M900_M_予備2 = セットする文字
    End Function

#End Region

    ''' <summary>
    ''' Returns the stored M900 string, or "" when the column is null, so callers can always treat
    ''' the result as a string.
    ''' </summary>
    Protected Overrides Function getM900() As String
        If _dsSagyo.U030(0).IsM900_M_予備2Null Then
            Return ""
        Else
            Return _dsSagyo.U030(0).M900_M_予備2
        End If
    End Function
    ''' <summary>
    ''' Returns the M015 string the same way, with "" for a null column.
    ''' </summary>
    Protected Overrides Function getM015() As String
        If _dsSagyo.U030(0).IsM015_M_予備1Null Then
            Return ""
        Else
            Return _dsSagyo.U030(0).M015_M_予備1
        End If
    End Function
#Region "コピーと削除"
    ''' <summary>
    ''' Creates the U031 row for a new, empty estimate with the given ID. The data manager's result
    ''' is passed straight back.
    ''' </summary>
    Protected Overrides Function New積算_Dataset(arg積算ID As Integer) As Boolean

        Return _dm_Sagyo.AddNew_U031_L000_L001(_dsSagyo, _T030_設計書.設計書No, arg積算ID)
    End Function

    ''' <summary>
    ''' Copies one estimate (source積算ID) into another ID (create積算ID) within the same document.
    ''' First the U031 header is copied, then a memory check runs before each large table is loaded,
    ''' the needed tables are loaded, and finally the rows of U000 and U040 to U043 are copied, each
    ''' table's existing target rows being deleted before the copies are added.
    ''' </summary>
    Protected Overrides Function clone積算_Dataset(source積算ID As Integer, create積算ID As Integer) As Boolean

        Try
            Dim c As New Generic.List(Of Model.DataSet_Sagyo.U000Row)
            Dim d As New Generic.List(Of Model.DataSet_Sagyo.U040Row)
            Dim e As New Generic.List(Of Model.DataSet_Sagyo.U041Row)
            Dim f As New Generic.List(Of Model.DataSet_Sagyo.U042Row)
            Dim g As New Generic.List(Of Model.DataSet_Sagyo.U043Row)

            Dim hu2 As Process = Process.GetCurrentProcess()
            hu2.Refresh()
            ' The working set at the start is kept in mmm, so the final check can measure how much
            ' the process grew while loading.
            Dim mmm As Integer = hu2.WorkingSet

            Dim ro As Model.DataSet_Sagyo.U031Row
            Dim addedU031 As Model.DataSet_Sagyo.U031Row = Nothing
            If _dm_Sagyo.GetRow_U031_L000_L001(_dsSagyo, ro, MyBase._T030_設計書.設計書No, source積算ID) Then


                ' The copy goes by column index, which works because r_new and ro come from the
                ' same U031 table schema. Only the estimate number is then changed to the target
                ' ID.
                Dim r_new As Model.DataSet_Sagyo.U031Row = _dsSagyo.U031.NewU031Row
                For n = 0 To _dsSagyo.U031.Columns.Count - 1
                    r_new(n) = ro(n)
                Next
                r_new.L001_積算No = create積算ID
                _dsSagyo.U031.AddU031Row(r_new)
                addedU031 = r_new
            End If

            Dim hu As New FenleTra.Common.Diagnostics.Process
            hu2.Refresh()

            ' The memory needed is estimated as the data manager's U000 count times 150, so 2,000
            ' rows ask for 300,000. When the check fails, the copy stops, and the message field is
            ' passed to the check.
            If hu.checkCurrentProcessMemorFree32((_dm_Sagyo.ADO_Count_U000) * 150, _設計書のサイズが大きい場合のメッセージ) Then

                ' U000 is loaded from the database only when no non-deleted row for this document
                ' is already in memory. This keeps unsaved edits in the shared dataset from being
                ' overwritten by a reload.
                If (From c1 In _dsSagyo.U000
                    Where c1.RowState <> DataRowState.Deleted AndAlso
                          c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                    If _dm_Sagyo.U000_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
                End If
            Else
                ' Only the header copied above is removed from U031.
                If addedU031 IsNot Nothing Then _dsSagyo.U031.Rows.Remove(addedU031)

                Return False
            End If

            ' U010, U014, U020 and U024 are not copied below. They are only made sure to be loaded
            ' for this document.
            If (From c1 In _dsSagyo.U010
                Where c1.RowState <> DataRowState.Deleted AndAlso
                      c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                If _dm_Sagyo.U010_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
            End If
            If (From c1 In _dsSagyo.U014
                Where c1.RowState <> DataRowState.Deleted AndAlso
                      c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                If _dm_Sagyo.U014_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
            End If

            If (From c1 In _dsSagyo.U020
                Where c1.RowState <> DataRowState.Deleted AndAlso
                      c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                If _dm_Sagyo.U020_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
            End If


            If (From c1 In _dsSagyo.U024
                Where c1.RowState <> DataRowState.Deleted AndAlso
                      c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                If _dm_Sagyo.U024_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
            End If


            hu2.Refresh()
            ' U040 uses a factor of 1500 per row. Once the check passes, U040 is filled for the
            ' document even when rows are already loaded, unlike the other tables.
            If hu.checkCurrentProcessMemorFree32((_dm_Sagyo.ADO_Count_U040) * 1500, _設計書のサイズが大きい場合のメッセージ) Then
                Dim tets = (From c1 In _dsSagyo.U040
                            Where c1.RowState <> DataRowState.Deleted AndAlso
                                  c1.L000_設計書No = MyBase._T030_設計書.設計書No)
                If _dm_Sagyo.U040_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
            Else
                If addedU031 IsNot Nothing Then _dsSagyo.U031.Rows.Remove(addedU031)
                Return False
            End If


            If (From c1 In _dsSagyo.U041
                Where c1.RowState <> DataRowState.Deleted AndAlso
                      c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                If _dm_Sagyo.U041_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
            End If

            hu2.Refresh()
            ' U042 and U043 each use a factor of 500 per row. Their reloads are skipped when rows
            ' for the document are already present.
            If hu.checkCurrentProcessMemorFree32((_dm_Sagyo.ADO_Count_U042) * 500, _設計書のサイズが大きい場合のメッセージ) Then
                If (From c1 In _dsSagyo.U042
                    Where c1.RowState <> DataRowState.Deleted AndAlso
                          c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                    If _dm_Sagyo.U042_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
                End If
            Else
                If addedU031 IsNot Nothing Then _dsSagyo.U031.Rows.Remove(addedU031)
                Return False
            End If


            hu2.Refresh()
            If hu.checkCurrentProcessMemorFree32((_dm_Sagyo.ADO_Count_U043) * 500, _設計書のサイズが大きい場合のメッセージ) Then
                If (From c1 In _dsSagyo.U043
                    Where c1.RowState <> DataRowState.Deleted AndAlso
                      c1.L000_設計書No = MyBase._T030_設計書.設計書No).Count < 1 Then
                    If _dm_Sagyo.U043_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No) = False Then Return False
                End If
            Else
                If addedU031 IsNot Nothing Then _dsSagyo.U031.Rows.Remove(addedU031)
                Return False
            End If

            hu2.Refresh()
            ' This check uses the measured growth in working set rather than a row estimate. For
            ' example, 200 MB at the start and 260 MB now ask the check about 60 MB.
            If hu.checkCurrentProcessMemorFree32(hu2.WorkingSet - mmm, _設計書のサイズが大きい場合のメッセージ) = False Then
                If addedU031 IsNot Nothing Then _dsSagyo.U031.Rows.Remove(addedU031)
                Return False
            End If

            ' U000 picks its source rows by L001_設計書階層積算No, while the U040 to U043 queries below
            ' match on L001_積算No.
            Dim xx = From c1 In _dsSagyo.U000
                     Where c1.RowState <> DataRowState.Deleted AndAlso
                           c1.L000_設計書No = MyBase._T030_設計書.設計書No AndAlso
                           c1.L001_設計書階層積算No = source積算ID


            ' The copies are collected in a list first, because the LINQ query is evaluated lazily
            ' over the same U000 table that later receives the new rows.
            For Each v In xx
                Dim rw As Model.DataSet_Sagyo.U000Row = _dsSagyo.U000.NewU000Row
                For n = 0 To _dsSagyo.U000.Columns.Count - 1
                    rw(n) = v(n)
                Next
                rw.L001_設計書階層積算No = create積算ID
                c.Add(rw)
            Next
            ' The target's existing rows are deleted only after the copies have been collected, so
            ' copying an estimate onto itself still reads the original rows. If the delete reports
            ' False, the collected copies are discarded and none are added.
            If _dm_Sagyo.Delete_U000_L000_L001(_dsSagyo, _T030_設計書.設計書No, create積算ID) Then
                For Each d2 In c
                    Try
                        ' A row that cannot be added is logged and skipped, so the copy goes on
                        ' for the remaining rows.
                        _dsSagyo.U000.AddU000Row(d2)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning)
                    End Try

                Next
            End If
            c.Clear()
            c = Nothing

            Dim xx40 = From c1 In _dsSagyo.U040
                       Where c1.RowState <> DataRowState.Deleted AndAlso
                             c1.L000_設計書No = MyBase._T030_設計書.設計書No AndAlso
                             c1.L001_積算No = source積算ID


            For Each v40 In xx40
                Dim rw As Model.DataSet_Sagyo.U040Row = _dsSagyo.U040.NewU040Row
                For n = 0 To _dsSagyo.U040.Columns.Count - 1
                    rw(n) = v40(n)
                Next
                rw.L001_積算No = create積算ID
                d.Add(rw)
            Next
            If _dm_Sagyo.Delete_U040_L000_L001(_dsSagyo, _T030_設計書.設計書No, create積算ID) Then
                For Each d2 In d
                    Try
                        _dsSagyo.U040.AddU040Row(d2)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning)
                    End Try

                Next
            End If
            d.Clear()
            d = Nothing

            ' The temporary list is released and a full collection is forced between tables, to
            ' free memory before the next table is copied.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()

            Dim xx41 = From c1 In _dsSagyo.U041
                       Where c1.RowState <> DataRowState.Deleted AndAlso
                             c1.L000_設計書No = MyBase._T030_設計書.設計書No AndAlso
                             c1.L001_積算No = source積算ID


            For Each v41 In xx41
                Dim rw As Model.DataSet_Sagyo.U041Row = _dsSagyo.U041.NewU041Row
                For n = 0 To _dsSagyo.U041.Columns.Count - 1
                    rw(n) = v41(n)
                Next
                rw.L001_積算No = create積算ID
                e.Add(rw)
            Next
            If _dm_Sagyo.Delete_U041_L000_L001(_dsSagyo, _T030_設計書.設計書No, create積算ID) Then
                For Each d2 In e
                    Try
                        _dsSagyo.U041.AddU041Row(d2)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning)
                    End Try

                Next
            End If
            e.Clear()
            e = Nothing


            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()

            Dim xx42 = From c1 In _dsSagyo.U042
                       Where c1.RowState <> DataRowState.Deleted AndAlso
                             c1.L000_設計書No = MyBase._T030_設計書.設計書No AndAlso
                             c1.L001_積算No = source積算ID

            For Each v42 In xx42
                Dim rw As Model.DataSet_Sagyo.U042Row = _dsSagyo.U042.NewU042Row
                For n = 0 To _dsSagyo.U042.Columns.Count - 1
                    rw(n) = v42(n)
                Next
                rw.L001_積算No = create積算ID
                f.Add(rw)
            Next
            If _dm_Sagyo.Delete_U042_L000_L001(_dsSagyo, _T030_設計書.設計書No, create積算ID) Then
                For Each d2 In f
                    Try
                        _dsSagyo.U042.AddU042Row(d2)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning)
                    End Try

                Next
            End If
            f.Clear()
            f = Nothing

            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()

            Dim xx43 = From c1 In _dsSagyo.U043
                       Where c1.RowState <> DataRowState.Deleted AndAlso
                             c1.L000_設計書No = MyBase._T030_設計書.設計書No AndAlso
                             c1.L001_積算No = source積算ID


            For Each v43 In xx43
                Dim rw As Model.DataSet_Sagyo.U043Row = _dsSagyo.U043.NewU043Row
                For n = 0 To _dsSagyo.U043.Columns.Count - 1
                    rw(n) = v43(n)
                Next
                rw.L001_積算No = create積算ID
                g.Add(rw)
            Next
            If _dm_Sagyo.Delete_U043_L000_L001(_dsSagyo, _T030_設計書.設計書No, create積算ID) Then
                For Each d2 In g
                    Try
                        _dsSagyo.U043.AddU043Row(d2)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning)
                    End Try


                Next
            End If
            g.Clear()
            g = Nothing


            Return True

        Catch ex2 As Exception
            myEventlog.WriteEntry(ex2.StackTrace, EventLogEntryType.Warning)
            myFilelog.Append(ex2.StackTrace, EventLogEntryType.Warning)

            Try
                ' RejectChanges reverts every pending change in each table, including edits made
                ' before the clone started, not only the rows added here. A failure during the
                ' rollback is also only logged.
                _dsSagyo.U031.RejectChanges()
                _dsSagyo.U000.RejectChanges()
                _dsSagyo.U040.RejectChanges()
                _dsSagyo.U041.RejectChanges()
                _dsSagyo.U042.RejectChanges()
                _dsSagyo.U043.RejectChanges()
            Catch ex3 As Exception
                myEventlog.WriteEntry(ex2.StackTrace, EventLogEntryType.Warning)
                myFilelog.Append(ex2.StackTrace, EventLogEntryType.Warning)

            End Try
        End Try


        ' Reached only through the catch block, so any exception gives False after the rollback.
        Return False
    End Function

    ''' <summary>
    ''' Deletes one estimate's header and rows. Each detail table is loaded for the document first,
    ''' so its delete has rows to work on, and its delete runs only if that fill reports True.
    ''' </summary>
    Protected Overrides Function remove積算_Dataset(arg積算ID As Integer) As Boolean

        Dim bl = False

        Try

            ' The U031 result is not checked, so the detail deletes run even if no header row was
            ' found.
            _dm_Sagyo.Delete_U031_L000_L001(_dsSagyo, _T030_設計書.設計書No, arg積算ID)

            If _dm_Sagyo.U000_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No, False) Then
                _dm_Sagyo.Delete_U000_L000_L001(_dsSagyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dm_Sagyo.U040_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No, False) Then
                _dm_Sagyo.Delete_U040_L000_L001(_dsSagyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dm_Sagyo.U041_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No, False) Then
                _dm_Sagyo.Delete_U041_L000_L001(_dsSagyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dm_Sagyo.U042_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No, False) Then
                _dm_Sagyo.Delete_U042_L000_L001(_dsSagyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dm_Sagyo.U043_FillBy_L000(_dsSagyo, MyBase._T030_設計書.設計書No, False) Then
                _dm_Sagyo.Delete_U043_L000_L001(_dsSagyo, _T030_設計書.設計書No, arg積算ID)
            End If
            ' True means no exception was thrown. A fill or delete that reports False does not
            ' change the result.
            bl = True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)

            ' Unlike clone積算_Dataset, this rollback is not wrapped in its own Try, so an exception
            ' raised here leaves the method.
            _dsSagyo.U031.RejectChanges()
            _dsSagyo.U000.RejectChanges()
            _dsSagyo.U040.RejectChanges()
            _dsSagyo.U041.RejectChanges()
            _dsSagyo.U042.RejectChanges()
            _dsSagyo.U043.RejectChanges()

        End Try

        Return bl

    End Function
#End Region
#Region "保存処理"
    ''' <summary>
    ''' The Y010 to Y013 flags record which of the estimate IDs 0 to 3 exist in the child list. For
    ''' example, IDs 0 and 2 give True, False, True, False.
    ''' </summary>
    Public Overrides Function save_Database() As Boolean

        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 0).Count > 0 Then
            _dsSagyo.U030(0).Y010_積算1 = True
        Else
            _dsSagyo.U030(0).Y010_積算1 = False
        End If

        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 1).Count > 0 Then
            _dsSagyo.U030(0).Y011_積算2 = True
        Else
            _dsSagyo.U030(0).Y011_積算2 = False
        End If

        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 2).Count > 0 Then
            _dsSagyo.U030(0).Y012_積算3 = True
        Else
            _dsSagyo.U030(0).Y012_積算3 = False
        End If

        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 3).Count > 0 Then
            _dsSagyo.U030(0).Y013_積算4 = True
        Else
            _dsSagyo.U030(0).Y013_積算4 = False
        End If

        ' The template row is saved through U041_Update before the header is saved, and a failure
        ' there makes the return value False.
        Dim blTemplate = T041Update自動読込設計書ファイルData()

        ' The template was saved before this line, so a header save that fails leaves the template
        ' change already written. True needs both saves to succeed.
        Return _dm_Sagyo.U030_Update(_dsSagyo) AndAlso blTemplate

    End Function

    ''' <summary>
    ''' Saves every table of the shared dataset through the data manager in one call, unlike
    ''' save_Database, which saves only the header and the template.
    ''' </summary>
    Public Overrides Function save_DataBaseAll() As Boolean

        Return _dm_Sagyo.Update(_dsSagyo)

    End Function

#End Region

#Region "自動読込設計書をデータ保存用"
    ''' <summary>
    ''' Finds the document's auto-read template row, which is the U041 row with estimate 0, layer 0,
    ''' row 0 and type 100, and keeps a reference to it in _T041Row_自動読込設計書ファイルData.
    ''' </summary>
    Protected Overrides Function T041Fill自動読込設計書ファイルData() As Boolean

        Dim row41 = (From c In _dsSagyo.U041
                    Where c.RowState <> DataRowState.Deleted AndAlso
                              c.L000_設計書No = _T030_設計書.設計書No AndAlso
                              c.L001_積算No = 0 AndAlso
                              c.L002_階層ID = 0 AndAlso
                              c.L004_区分行 = 0 AndAlso
                              c.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = 100).FirstOrDefault

        Try

            ' When the shared dataset lacks the row, only estimate 0's U041 rows are loaded into a
            ' temporary dataset, so the full U041 table does not have to be filled.
            If row41 Is Nothing Then

                Dim ds As New Model.DataSet_Sagyo

                _dm_Sagyo.U041_FillBy_L000_L001(ds, _T030_設計書.設計書No, 0)

                row41 = (From c In ds.U041
                        Where c.L000_設計書No = _T030_設計書.設計書No AndAlso
                                  c.L001_積算No = 0 AndAlso
                                  c.L002_階層ID = 0 AndAlso
                                  c.L004_区分行 = 0 AndAlso
                                  c.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = 100).FirstOrDefault

                If row41 IsNot Nothing Then
                    ' ImportRow appends a copy of the row to the shared table, so the last row is
                    ' that copy, and it is the one kept instead of the temporary row.
                    _dsSagyo.U041.ImportRow(row41)
                    _T041Row_自動読込設計書ファイルData = _dsSagyo.U041(_dsSagyo.U041.Count - 1)
                End If
            Else
                _T041Row_自動読込設計書ファイルData = row41
            End If

        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

        ' True is also returned when no template row exists anywhere. The reference then keeps its
        ' previous value, so callers must check it for Nothing.
        Return True

    End Function
    Protected Overrides Function T041Update自動読込設計書ファイルData() As Boolean

        Try

            ' The method does nothing and returns True when there are no template bytes to store.
            If _byt自動読込設計書lzhファイル IsNot Nothing Then
                If T041Fill自動読込設計書ファイルData() Then
                    Dim row41 As Model.DataSet_Sagyo.U041Row

                    If _T041Row_自動読込設計書ファイルData Is Nothing Then
                        ' A new template row is created with the same key values the lookup
                        ' searches for (estimate 0, layer 0, row 0, type 100), so the next
                        ' T041Fill call finds it. The text columns are set to "" rather than left
                        ' null.
                        row41 = _dsSagyo.U041.NewU041Row

                        row41.B000_制御 = 0

                        row41.L000_設計書No = _T030_設計書.設計書No
                        row41.L001_積算No = 0
                        row41.L002_階層ID = 0
                        row41.L004_区分行 = 0

                        row41.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = 100

                        row41.A001_Key1 = ""
                        row41.A002_Key2 = ""
                        row41.A003_Key3 = ""


                        row41.A011_データ1 = ""
                        row41.A012_データ2 = ""
                        row41.A013_データ3 = ""

                        row41.M010_データ4 = ""
                        row41.M900_M_予備1 = ""


                        _dsSagyo.U041.AddU041Row(row41)

                    Else
                        row41 = TryCast(_T041Row_自動読込設計書ファイルData, Model.DataSet_Sagyo.U041Row)
                    End If

                    If row41 IsNot Nothing Then
                        ' The whole file content replaces the stored template, and U041_Update
                        ' then writes the pending U041 changes to the database.
                        row41.E010_テンプレート = _byt自動読込設計書lzhファイル
                    End If

                    If _dm_Sagyo.U041_Update(_dsSagyo) = False Then Return False

                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try


        Return True
    End Function
    ''' <summary>
    ''' Returns Nothing either when no template row has been found or when its template column is
    ''' null, so both cases look the same to callers.
    ''' </summary>
    Protected Overrides Function Get自動読込設計書lzhファイルFromT041Row() As Byte()

        Dim row41 = TryCast(_T041Row_自動読込設計書ファイルData, Model.DataSet_Sagyo.U041Row)
        If row41 Is Nothing Then
            Return Nothing
        End If
        If row41.IsE010_テンプレートNull Then
            Return Nothing
        Else
            Return row41.E010_テンプレート
        End If

    End Function

#End Region

End Class
