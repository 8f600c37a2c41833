' Ties one design document's header record (table T030) and its estimate tables to a
' DataSet_Sekkeisyo shared through Application.Current.Properties, reading and writing it through
' a DataManager_Sekkeisyo. The base class drives the overrides here: Fill_DataSet loads the T030
' and T031 rows, SetInstance_form_DataSet copies the non-null T030 columns into the _T030_設計書
' model, and each PropertyChange_* override writes one model value back into row 0 of T030.
' Because those hooks always index T030(0), they expect the current document's row to be the first
' row in that table. The clone and remove overrides work on T000, T031 and T040 to T043, keyed by
' document number and estimate number. The clone override checks free memory before loading the
' larger tables. save_Database sets the four estimate-presence flags, stores an optional archive
' byte array in a marker row of T041, and then updates T030.
Imports System.Windows
Imports FenleTra.WPF.Collections
Imports DalvoNor.Model
Imports FenleTra.Common.ObraNex

''' <summary>
''' Subclass that backs the abstract data hooks of ViewModel_T030_設計書 with the shared
''' DataSet_Sekkeisyo.
''' </summary>
Public Class ViewModel_T030_設計書_SekkeisyoDS
    Inherits ViewModel_T030_設計書
    ''' <summary>
    ''' Data manager that performs all database fills, deletes and updates for this view model. It
    ''' is built from either the global connection string or a per-file connection string.
    ''' </summary>
    Private _dmSekkeisyo As DataManager_Sekkeisyo
    ''' <summary>
    ''' Shared dataset instance read from application properties, not a private copy, so rows loaded
    ''' or edited here are visible to every other holder of the same property.
    ''' </summary>
    Private _dsSekkeisyo As DataSet_Sekkeisyo 'Sekkeisyo

    Public Sub New(設計書No As Integer)
        MyBase.New(設計書No)
        ' TryCast yields Nothing when the property is missing or of another type. In that case
        ' every later dataset access in this class would meet a null dataset.
        _dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
        _dmSekkeisyo = New DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
    End Sub
    ''' <summary>
    ''' Overload that can point the data manager at a different Access file. An empty or null
    ''' argMdcPath behaves exactly like the one-argument constructor.
    ''' </summary>
    Public Sub New(設計書No As Integer, argMdcPath As String)
        MyBase.New(設計書No)
        _dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo"), DataSet_Sekkeisyo)
        If String.IsNullOrEmpty(argMdcPath) Then
            _dmSekkeisyo = New DataManager_Sekkeisyo(Global_Variable.CS_Sekkeisyo)
        Else
            ' Looks up the S000 row for KIJUN_TABLE so that the folder of its A011 MDB path can
            ' serve as the base for the alternate file.
            Dim dmSys = New DataManager_Sys(Global_Variable.CS_Sys)
            Dim r As DataSet_Sys.S000Row = Nothing
            Dim dsSys As DataSet_Sys = TryCast(Application.Current.Properties("dataset_sys"), DataSet_Sys)
            If dmSys.GetRow_S000_A000(dsSys, r, Global_Const.CT_SEKKEISYO_TBL.KIJUN_TABLE) Then
                ' Example: with A011 set to C:\data\base.mdb and argMdcPath set to a.mdb, the path
                ' becomes C:\data\ct設計書files\a.mdb. If argMdcPath is itself a rooted path,
                ' Path.Combine returns it unchanged.
                Dim mdbpath = IO.Path.Combine(IO.Path.GetDirectoryName(r.A011_ファイル_MDB), "ct設計書files", argMdcPath)
                ' Builds an ACE OLEDB 12.0 connection string for that file, using the global
                ' workgroup file and the constant table password.
                Dim cs_sekkeisyo = (New FenleTra.Common.Access).Get_ConnectionString("Microsoft.ACE.OLEDB.12.0", mdbpath, Global_Variable.Workgroup_FilePath, Global_Const.CT_SEKKEISYO_TBL.PASSWORD, "ExampleUser", "<WORKGROUP_PASSWORD>")
                _dmSekkeisyo = New DataManager_Sekkeisyo(cs_sekkeisyo)
            Else
                ' When the S000 lookup fails, only a message box is shown and _dmSekkeisyo is left
                ' unassigned in this constructor.
                Dim msg As String = "設計書mdbのパス取得に失敗しました。" & vbCrLf & "処理を継続できません。"
                MessageBox.Show(msg)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The child estimate view model is the matching _SekkeisyoDS subclass for the same document
    ''' number, so it works against the same shared dataset.
    ''' </summary>
    Protected Overrides Function childViewModel_New() As ViewModel_T031_設計書_積算
        Return New ViewModel_T031_設計書_積算_SekkeisyoDS(_T030_設計書.設計書No)
    End Function

    ''' <summary>
    ''' T031 is filled only after the T030 fill succeeds. True means both fills reported success. An
    ''' exception is written to the event log and the file log, and the result is False.
    ''' </summary>
    Protected Overrides Function Fill_DataSet() As Boolean
        Try
            'Database  > Dataset
            If _dmSekkeisyo.T030_FillBy_L000(_dsSekkeisyo, _T030_設計書.設計書No) Then
                If _dmSekkeisyo.T031_FillBy_L000(_dsSekkeisyo, _T030_設計書.設計書No) Then
                    Return True
                End If
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Copies the first T030 row of this document into the model. Each column is assigned only when
    ''' it is not null, so a null column leaves the model's current value in place. If the list
    ''' comes back empty, First throws, the exception is logged, and the result is False.
    ''' </summary>
    Protected Overrides Function SetInstance_form_DataSet() As Boolean
        Try
            Dim lst030 As New List(Of DataSet_Sekkeisyo.T030Row)
            If _dmSekkeisyo.GetList_T030_L000(_dsSekkeisyo, lst030, _T030_設計書.設計書No) Then
                If Not lst030.First.IsL001_初期値設定_元設計書NoNull Then
                    _T030_設計書.T030_L001_初期値設定_元設計書No = lst030.First.L001_初期値設定_元設計書No
                End If
                If Not lst030.First.IsL013_リンク設計書IDNull Then
                    _T030_設計書.T030_L013_ﾘﾝｸ設計書ID = lst030.First.L013_リンク設計書ID
                End If
                If Not lst030.First.IsA008_初期値名称Null Then
                    _T030_設計書.T030_A008_初期値名称 = lst030.First.A008_初期値名称
                End If
                If Not lst030.First.IsA010_積算1_タイトルNull Then
                    _T030_設計書.T030_A010_積算1タイトル = lst030.First.A010_積算1_タイトル
                End If
                If Not lst030.First.IsA011_積算2_タイトルNull Then
                    _T030_設計書.T030_A011_積算2タイトル = lst030.First.A011_積算2_タイトル
                End If
                If Not lst030.First.IsA012_積算3_タイトルNull Then
                    _T030_設計書.T030_A012_積算3タイトル = lst030.First.A012_積算3_タイトル
                End If
                If Not lst030.First.IsA013_積算4_タイトルNull Then
                    _T030_設計書.T030_A013_積算4タイトル = lst030.First.A013_積算4_タイトル
                End If
                If Not lst030.First.IsI012_入力支援モード_0_その他_1_変更_2出来高Null Then
                    _T030_設計書.T030_I012_入力支援モード = lst030.First.I012_入力支援モード_0_その他_1_変更_2出来高
                End If
                If Not lst030.First.IsI014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計Null Then
                    _T030_設計書.T030_I014_経費算定方法 = lst030.First.I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計
                End If
                If Not lst030.First.IsA021_工事名1Null Then
                    _T030_設計書.T030_A021_工事名1 = lst030.First.A021_工事名1
                End If
                If Not lst030.First.IsA022_工事名2Null Then
                    _T030_設計書.T030_A022_工事名2 = lst030.First.A022_工事名2
                End If
                If Not lst030.First.IsA023_工事場所1Null Then
                    _T030_設計書.T030_A023_工事場所1 = lst030.First.A023_工事場所1
                End If
                If Not lst030.First.IsA024_工事場所2Null Then
                    _T030_設計書.T030_A024_工事場所2 = lst030.First.A024_工事場所2
                End If
                If Not lst030.First.IsA027_暗証番号_データ読込Null Then
                    _T030_設計書.T030_A027_暗証番号_データ読込 = lst030.First.A027_暗証番号_データ読込
                End If
                If Not lst030.First.IsA028_暗証番号_データ更新Null Then
                    _T030_設計書.T030_A028_暗証番号_データ更新 = lst030.First.A028_暗証番号_データ更新
                End If
                If Not lst030.First.IsA032_路線名Null Then
                    _T030_設計書.T030_A032_路線名 = lst030.First.A032_路線名
                End If
                If Not lst030.First.IsM010_備考_表紙Null Then
                    _T030_設計書.T030_M010_備考_表紙 = lst030.First.M010_備考_表紙
                End If
                If Not lst030.First.IsA020_事業名Null Then
                    _T030_設計書.T030_A020_事業名 = lst030.First.A020_事業名
                End If
                If Not lst030.First.IsA025_発注者名Null Then
                    _T030_設計書.T030_A025_発注者名 = lst030.First.A025_発注者名
                End If
                If Not lst030.First.IsA026_事業者名Null Then
                    _T030_設計書.T030_A026_事業者名 = lst030.First.A026_事業者名
                End If
                If Not lst030.First.IsA029_設計者名Null Then
                    _T030_設計書.T030_A029_設計者名 = lst030.First.A029_設計者名
                End If
                If Not lst030.First.IsA030_設計書番号Null Then
                    _T030_設計書.T030_A030_設計書番号 = lst030.First.A030_設計書番号
                End If
                If Not lst030.First.IsA031_工事区分Null Then
                    _T030_設計書.T030_A031_工事区分 = lst030.First.A031_工事区分
                End If
                If Not lst030.First.IsA033_代理人Null Then
                    _T030_設計書.T030_A033_代理人 = lst030.First.A033_代理人
                End If
                If Not lst030.First.IsA035_積算表示Null Then
                    _T030_設計書.T030_A035_積算表示 = lst030.First.A035_積算表示
                End If
                If Not lst030.First.IsM011_備考Null Then
                    _T030_設計書.T030_M011_備考 = lst030.First.M011_備考
                End If
                If Not lst030.First.IsD014_設計日Null Then
                    _T030_設計書.T030_D014_設計日 = lst030.First.D014_設計日
                End If
                ' The update date goes to the model's 更新日 property, not to a T030_-prefixed one.
                If Not lst030.First.IsD016_更新日Null Then
                    _T030_設計書.更新日 = lst030.First.D016_更新日
                End If
                If Not lst030.First.IsD018_入札日Null Then
                    _T030_設計書.T030_D018_入札日 = lst030.First.D018_入札日
                End If
                If Not lst030.First.IsD012_工期開始Null Then
                    _T030_設計書.T030_D012_工期開始 = lst030.First.D012_工期開始
                End If
                If Not lst030.First.IsD013_工期終了Null Then
                    _T030_設計書.T030_D013_工期終了 = lst030.First.D013_工期終了
                End If
                If Not lst030.First.IsD011_起工年度Null Then
                    _T030_設計書.T030_D011_起工年度 = lst030.First.D011_起工年度
                End If
                If Not lst030.First.IsD010_事業年度Null Then
                    _T030_設計書.T030_D010_事業年度 = lst030.First.D010_事業年度
                End If
                ' M015 holds a parameter string. The report pattern ID is looked up under the key
                ' パターンID first and, if that fails, under 帳票パターンID.
                If Not lst030.First.IsM015_M_予備1Null Then
                    Dim viewModel_Innsatu As New ViewModel_Innsatu
                    Dim result As Boolean = False
                    If viewModel_Innsatu.getDic定数(lst030.First.M015_M_予備1, "パターンID", _T030_設計書.T030_M015_帳票パターン_ID) = True Then
                        result = True
                    ElseIf viewModel_Innsatu.getDic定数(lst030.First.M015_M_予備1, "帳票パターンID", _T030_設計書.T030_M015_帳票パターン_ID) = True Then
                        result = True
                    End If
                    If result = True Then
                        ' The standard-or-user marker depends on the ID prefix: an ID such as 標準A
                        ' gives 0 and any other ID gives Z. When neither lookup succeeds the
                        ' marker is not touched.
                        If _T030_設計書.T030_M015_帳票パターン_ID.StartsWith("標準") Then
                            _T030_設計書.T030_M015_帳票パターン_標準ユーザー = "0"
                        Else
                            _T030_設計書.T030_M015_帳票パターン_標準ユーザー = "Z"
                        End If
                    End If
                    ' The raw M015 text is kept in the model whether or not the pattern lookup
                    ' matched.
                    _T030_設計書.T030_M015 = lst030.First.M015_M_予備1
                End If
                ' M900 is another keyed parameter string. Each display and auto-load setting is
                ' read from it by name through PrmGet.
                If Not lst030.First.IsM900_M_予備2Null Then
                    Dim ss As New DalviLin
                    _T030_設計書.T030_M900_表示設定 = ss.PrmGet(lst030.First.M900_M_予備2, "表示設定")
                    _T030_設計書.T030_M900_事業区分_L023 = ss.PrmGet(lst030.First.M900_M_予備2, "事業区分_L023")
                    _T030_設計書.T030_M900_事業区分_L024 = ss.PrmGet(lst030.First.M900_M_予備2, "事業区分_L024")
                    ' Only a returned value of True turns the manual-update flag on. Any other
                    ' value, including an empty result, sets it to False.
                    If ss.PrmGet(lst030.First.M900_M_予備2, "表示設定_手動更新") = "True" Then
                        _T030_設計書.T030_M900_表示設定_手動更新 = True
                    Else
                        _T030_設計書.T030_M900_表示設定_手動更新 = False
                    End If
                    _T030_設計書.T030_M900_自動読込基本情報 = ss.PrmGet(lst030.First.M900_M_予備2, "pdf基本情報")
                    _T030_設計書.T030_M900_自動読込歩掛年月 = ss.PrmGet(lst030.First.M900_M_予備2, "pdf歩掛年月")
                    _T030_設計書.T030_M900_パラメータセンタ設定 = ss.PrmGet(lst030.First.M900_M_予備2, "パラメータセンタ設定")
                    _T030_設計書.T030_M900_絞込キーワード = ss.PrmGet(lst030.First.M900_M_予備2, "絞込キーワード")
                End If
                ' True is returned once the list call succeeds, whether or not any optional column
                ' was present.
                Return True
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Each PropertyChange hook copies one model value into row 0 of T030, so the change is held
    ''' only in the dataset until a save runs.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A008_初期値名称() As Boolean
        _dsSekkeisyo.T030(0).A008_初期値名称 = _T030_設計書.T030_A008_初期値名称
    End Function
    ''' <summary>
    ''' The four title hooks take the new title as an argument instead of reading it from the model.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A010_積算1タイトル(積算タイトル As String) As Boolean
        _dsSekkeisyo.T030(0).A010_積算1_タイトル = 積算タイトル
    End Function
    Protected Overrides Function PropertyChange_T030_A011_積算2タイトル(積算タイトル As String) As Boolean
        _dsSekkeisyo.T030(0).A011_積算2_タイトル = 積算タイトル
    End Function

    Protected Overrides Function PropertyChange_T030_A012_積算3タイトル(積算タイトル As String) As Boolean
        _dsSekkeisyo.T030(0).A012_積算3_タイトル = 積算タイトル
    End Function
    Protected Overrides Function PropertyChange_T030_A013_積算4タイトル(積算タイトル As String) As Boolean
        _dsSekkeisyo.T030(0).A013_積算4_タイトル = 積算タイトル
    End Function
    ''' <summary>
    ''' The mode value is written straight into the column. The column name encodes the accepted
    ''' codes: 0 other, 1 change, 2 completed work.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_I012_入力支援モード() As Boolean
        _dsSekkeisyo.T030(0).I012_入力支援モード_0_その他_1_変更_2出来高 = _T030_設計書.T030_I012_入力支援モード
    End Function
    Protected Overrides Function PropertyChange_T030_I014_経費算定方法() As Boolean
        _dsSekkeisyo.T030(0).I014_経費算定方法_0_一括算定_1_子工事に按分_2_子工事を合計 = _T030_設計書.T030_I014_経費算定方法
    End Function
    Protected Overrides Function PropertyChange_T030_A021_工事名1() As Boolean
        _dsSekkeisyo.T030(0).A021_工事名1 = _T030_設計書.T030_A021_工事名1
    End Function
    Protected Overrides Function PropertyChange_T030_A022_工事名2() As Boolean
        _dsSekkeisyo.T030(0).A022_工事名2 = _T030_設計書.T030_A022_工事名2
    End Function
    Protected Overrides Function PropertyChange_T030_A023_工事場所1() As Boolean
        _dsSekkeisyo.T030(0).A023_工事場所1 = _T030_設計書.T030_A023_工事場所1
    End Function
    Protected Overrides Function PropertyChange_T030_A024_工事場所2() As Boolean
        _dsSekkeisyo.T030(0).A024_工事場所2 = _T030_設計書.T030_A024_工事場所2
    End Function
    ''' <summary>
    ''' The read and update codes are stored as plain column values, just like any other field.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_A027_暗証番号_データ読込() As Boolean
        _dsSekkeisyo.T030(0).A027_暗証番号_データ読込 = _T030_設計書.T030_A027_暗証番号_データ読込
    End Function
    Protected Overrides Function PropertyChange_T030_A028_暗証番号_データ更新() As Boolean
        _dsSekkeisyo.T030(0).A028_暗証番号_データ更新 = _T030_設計書.T030_A028_暗証番号_データ更新
    End Function
    Protected Overrides Function PropertyChange_T030_A032_路線名() As Boolean
        _dsSekkeisyo.T030(0).A032_路線名 = _T030_設計書.T030_A032_路線名
    End Function
    Protected Overrides Function PropertyChange_T030_M010_備考_表紙() As Boolean
        _dsSekkeisyo.T030(0).M010_備考_表紙 = _T030_設計書.T030_M010_備考_表紙
    End Function
    Protected Overrides Function PropertyChange_T030_A020_事業名() As Boolean
        _dsSekkeisyo.T030(0).A020_事業名 = _T030_設計書.T030_A020_事業名
    End Function
    Protected Overrides Function PropertyChange_T030_A025_発注者名() As Boolean
        _dsSekkeisyo.T030(0).A025_発注者名 = _T030_設計書.T030_A025_発注者名
    End Function
    Protected Overrides Function PropertyChange_T030_A026_事業者名() As Boolean
        _dsSekkeisyo.T030(0).A026_事業者名 = _T030_設計書.T030_A026_事業者名
    End Function
    Protected Overrides Function PropertyChange_T030_A029_設計者名() As Boolean
        _dsSekkeisyo.T030(0).A029_設計者名 = _T030_設計書.T030_A029_設計者名
    End Function
    Protected Overrides Function PropertyChange_T030_A030_設計書番号() As Boolean
        _dsSekkeisyo.T030(0).A030_設計書番号 = _T030_設計書.T030_A030_設計書番号
    End Function
    Protected Overrides Function PropertyChange_T030_A031_工事区分() As Boolean
        _dsSekkeisyo.T030(0).A031_工事区分 = _T030_設計書.T030_A031_工事区分
    End Function
    Protected Overrides Function PropertyChange_T030_A033_代理人() As Boolean
        _dsSekkeisyo.T030(0).A033_代理人 = _T030_設計書.T030_A033_代理人
    End Function
    Protected Overrides Function PropertyChange_T030_A035_積算表示() As Boolean
        _dsSekkeisyo.T030(0).A035_積算表示 = _T030_設計書.T030_A035_積算表示
    End Function
    Protected Overrides Function PropertyChange_T030_M011_備考() As Boolean
        _dsSekkeisyo.T030(0).M011_備考 = _T030_設計書.T030_M011_備考
    End Function
    ''' <summary>
    ''' A model date equal to Nothing, which is the type's default value, is stored as a database
    ''' null instead of that default. All the date and year hooks below follow the same rule.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_D014_設計日() As Boolean
        If _T030_設計書.T030_D014_設計日 = Nothing Then
            _dsSekkeisyo.T030(0).SetD014_設計日Null()
        Else
            _dsSekkeisyo.T030(0).D014_設計日 = _T030_設計書.T030_D014_設計日
        End If
    End Function
    Protected Overrides Function PropertyChange_T030_D016_更新日() As Boolean
        If _T030_設計書.更新日 = Nothing Then
            _dsSekkeisyo.T030(0).SetD016_更新日Null()
        Else
            _dsSekkeisyo.T030(0).D016_更新日 = _T030_設計書.更新日
        End If
    End Function
    Protected Overrides Function PropertyChange_T030_D018_入札日() As Boolean
        If _T030_設計書.T030_D018_入札日 = Nothing Then
            _dsSekkeisyo.T030(0).SetD018_入札日Null()
        Else
            _dsSekkeisyo.T030(0).D018_入札日 = _T030_設計書.T030_D018_入札日
        End If
    End Function
    Protected Overrides Function PropertyChange_T030_D012_工期開始() As Boolean
        If _T030_設計書.T030_D012_工期開始 = Nothing Then
            _dsSekkeisyo.T030(0).SetD012_工期開始Null()
        Else
            _dsSekkeisyo.T030(0).D012_工期開始 = _T030_設計書.T030_D012_工期開始
        End If
    End Function
    Protected Overrides Function PropertyChange_T030_D013_工期終了() As Boolean
        If _T030_設計書.T030_D013_工期終了 = Nothing Then
            _dsSekkeisyo.T030(0).SetD013_工期終了Null()
        Else
            _dsSekkeisyo.T030(0).D013_工期終了 = _T030_設計書.T030_D013_工期終了
        End If
    End Function
    ''' <summary>
    ''' The start-year value follows the same rule: a value equal to the type's default is written
    ''' as null.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_D011_起工年度() As Boolean
        If _T030_設計書.T030_D011_起工年度 = Nothing Then
            _dsSekkeisyo.T030(0).SetD011_起工年度Null()
        Else
            _dsSekkeisyo.T030(0).D011_起工年度 = _T030_設計書.T030_D011_起工年度
        End If
    End Function
    Protected Overrides Function PropertyChange_T030_D010_事業年度() As Boolean
        If _T030_設計書.T030_D010_事業年度 = Nothing Then
            _dsSekkeisyo.T030(0).SetD010_事業年度Null()
        Else
            _dsSekkeisyo.T030(0).D010_事業年度 = _T030_設計書.T030_D010_事業年度
        End If
    End Function
    ''' <summary>
    ''' Writes the caller-built M015 parameter string verbatim. No parsing happens on this write
    ''' path.
    ''' </summary>
    Protected Overrides Function PropertyChange_T030_M015_帳票パターン(セットする文字 As String) As Boolean
        _dsSekkeisyo.T030(0).M015_M_予備1 = セットする文字
    End Function
    Protected Overrides Function PropertyChange_T030_M900(セットする文字 As String) As Boolean
        _dsSekkeisyo.T030(0).M900_M_予備2 = セットする文字
    End Function
    ''' <summary>
    ''' A null M900 is returned as an empty string, so callers can parse the result without checking
    ''' for null. getM015 below does the same for M015.
    ''' </summary>
    Protected Overrides Function getM900() As String
        If _dsSekkeisyo.T030(0).IsM900_M_予備2Null Then Return ""
        Return _dsSekkeisyo.T030(0).M900_M_予備2
    End Function
    Protected Overrides Function getM015() As String
        If _dsSekkeisyo.T030(0).IsM015_M_予備1Null Then Return ""
        Return _dsSekkeisyo.T030(0).M015_M_予備1
    End Function

    ''' <summary>
    ''' Delegates creation of the new T031 row for this document and estimate number to the data
    ''' manager and passes its result through.
    ''' </summary>
    Protected Overrides Function New積算_Dataset(arg積算ID As Integer) As Boolean
        Return _dmSekkeisyo.AddNew_T031_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, arg積算ID)
    End Function
    ''' <summary>
    ''' Duplicates estimate source積算ID as create積算ID. It first copies the T031 row, then makes sure
    ''' the document's tables are loaded, with memory checks, and finally copies the T000 and T040
    ''' to T043 rows of the source estimate under the new number.
    ''' </summary>
    Protected Overrides Function clone積算_Dataset(source積算ID As Integer, create積算ID As Integer) As Boolean
        Dim dr As DataSet_Sekkeisyo.T031Row = Nothing
        Dim addedT031 As DataSet_Sekkeisyo.T031Row = Nothing
        'source積算データを取得する
        Try
            'Workingset
            Dim current As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()
            ' Working-set baseline. It is compared at the end with the growth caused by loading
            ' the tables.
            current.Refresh()
            Dim inputSize As Integer = current.WorkingSet
            If _dmSekkeisyo.GetRow_T031_L000_L001(_dsSekkeisyo, dr, _T030_設計書.設計書No, source積算ID) Then
                'create積算 dataset
                Dim newrow_327 = _dsSekkeisyo.T031.NewT031Row
                ' Copies every column by index, including key columns, then overwrites only the
                ' estimate number. The new row therefore differs from the source only in L001.
                For i As Integer = 0 To _dsSekkeisyo.T031.Columns.Count - 1
                    newrow_327(i) = dr(i)
                Next
                newrow_327.L001_積算No = create積算ID
                _dsSekkeisyo.T031.AddT031Row(newrow_327)
                addedT031 = newrow_327
            End If
            'ProcessMemorFree
            Dim pmf = New FenleTra.Common.Diagnostics.Process()
            current.Refresh()
            ' The memory need is estimated as the T000 row count times 150. For example, 10,000
            ' rows gives 1,500,000. The L suffix makes the product Long, so large counts do not
            ' overflow Integer.
            If pmf.checkCurrentProcessMemorFree32(_dmSekkeisyo.ADO_Count_T000 * 150L, _設計書のサイズが大きい場合のメッセージ) Then
                ' T000 is loaded only when the dataset holds no live rows for this document, so
                ' rows already loaded, and any pending edits to them, are not refilled.
                If _dsSekkeisyo.T000.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then 'datasetにない
                    If Not _dmSekkeisyo.T000_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                        Return False
                    End If
                End If
            Else
                ' Only the row copied above is removed from T031.
                If addedT031 IsNot Nothing Then _dsSekkeisyo.T031.Rows.Remove(addedT031)
                Return False
            End If
            ' T010, T014, T020 and T024 are loaded under the same only-if-absent rule but without
            ' a memory check. They are loaded here and not copied afterwards.
            If _dsSekkeisyo.T010.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then 'datasetにない
                If Not _dmSekkeisyo.T010_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                    Return False
                End If
            End If
            If _dsSekkeisyo.T014.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then  'datasetにない
                If Not _dmSekkeisyo.T014_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                    Return False
                End If
            End If
            If _dsSekkeisyo.T020.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then 'datasetにない
                If Not _dmSekkeisyo.T020_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                    Return False
                End If
            End If
            If _dsSekkeisyo.T024.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then 'datasetにない
                If Not _dmSekkeisyo.T024_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                    Return False
                End If
            End If
            current.Refresh()
            ' T040 uses the heaviest weight, 1500 per row. Unlike the other tables, it is filled
            ' whenever the check passes, without first testing whether its rows are already
            ' present.
            If pmf.checkCurrentProcessMemorFree32(_dmSekkeisyo.ADO_Count_T040 * 1500L, _設計書のサイズが大きい場合のメッセージ) Then
                Dim row040 = _dsSekkeisyo.T040.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No)
                If _dmSekkeisyo.T040_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                Else
                    Return False
                End If
            Else
                If addedT031 IsNot Nothing Then _dsSekkeisyo.T031.Rows.Remove(addedT031)
                Return False
            End If
            If _dsSekkeisyo.T041.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then 'datasetにない
                If Not _dmSekkeisyo.T041_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                    Return False
                End If
            End If
            current.Refresh()
            ' T042 and T043 below are each weighted at 500 per row and loaded only if absent.
            If pmf.checkCurrentProcessMemorFree32(_dmSekkeisyo.ADO_Count_T042 * 500L, _設計書のサイズが大きい場合のメッセージ) Then
                If _dsSekkeisyo.T042.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then 'datasetにない
                    If Not _dmSekkeisyo.T042_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                        Return False
                    End If
                End If
            Else
                If addedT031 IsNot Nothing Then _dsSekkeisyo.T031.Rows.Remove(addedT031)
                Return False
            End If
            current.Refresh()
            If pmf.checkCurrentProcessMemorFree32(_dmSekkeisyo.ADO_Count_T043 * 500L, _設計書のサイズが大きい場合のメッセージ) Then
                If _dsSekkeisyo.T043.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No).Count < 1 Then 'datasetにない
                    If Not _dmSekkeisyo.T043_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No) Then
                        Return False
                    End If
                End If
            Else
                If addedT031 IsNot Nothing Then _dsSekkeisyo.T031.Rows.Remove(addedT031)
                Return False
            End If
            current.Refresh()
            ' Measures how much the working set actually grew during the loads and checks that
            ' amount as a final requirement. Example: a baseline of 200,000,000 and a current size
            ' of 260,000,000 checks 60,000,000.
            Dim delta As Integer = current.WorkingSet - inputSize
            If Not pmf.checkCurrentProcessMemorFree32(delta, _設計書のサイズが大きい場合のメッセージ) Then
                If addedT031 IsNot Nothing Then _dsSekkeisyo.T031.Rows.Remove(addedT031)
                Return False
            End If

            Dim lists As IEnumerable(Of DataSet_Sekkeisyo.T000Row)
            Dim newlist As New List(Of DataSet_Sekkeisyo.T000Row)
            ' T000 links to the estimate through L001_設計書階層積算No, while T040 to T043 use L001_積算No.
            lists = _dsSekkeisyo.T000.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No AndAlso c.L001_設計書階層積算No = source積算ID)
            ' Copies are collected in a list first, because adding rows to T000 while the Where
            ' query over T000 is still being enumerated would invalidate that enumeration.
            For Each c In lists
                Dim new_row As DataSet_Sekkeisyo.T000Row = _dsSekkeisyo.T000.NewT000Row()
                For i As Integer = 0 To _dsSekkeisyo.T000.Columns.Count - 1
                    new_row(i) = c(i)
                Next i
                'L001 設計書階層積算ID set
                new_row.L001_設計書階層積算No = create積算ID
                newlist.Add(new_row)
            Next
            ' Existing rows of the target estimate are removed before the copies are added, so
            ' cloning into the same target twice replaces its rows instead of duplicating them. If
            ' the delete reports failure, the copies are dropped without being added.
            If _dmSekkeisyo.Delete_T000_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, create積算ID) Then
                For Each c In newlist
                    Try
                        ' Each add is wrapped separately: a row that fails is logged and skipped,
                        ' and the remaining rows are still added.
                        _dsSekkeisyo.T000.AddT000Row(c)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
                    End Try
                Next
            End If
            newlist.Clear()
            newlist = Nothing

            Dim newlist_T040 As New List(Of DataSet_Sekkeisyo.T040Row)
            Dim lists_T040 = _dsSekkeisyo.T040.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No AndAlso c.L001_積算No = source積算ID)
            For Each c In lists_T040
                Dim new_row As DataSet_Sekkeisyo.T040Row = _dsSekkeisyo.T040.NewT040Row()
                For i As Integer = 0 To _dsSekkeisyo.T040.Columns.Count - 1
                    new_row(i) = c(i)
                Next i
                'L001 積算ID set
                new_row.L001_積算No = create積算ID
                newlist_T040.Add(new_row)
            Next
            If _dmSekkeisyo.Delete_T040_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, create積算ID) Then
                For Each c In newlist_T040
                    Try
                        _dsSekkeisyo.T040.AddT040Row(c)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
                    End Try
                Next
            End If
            newlist_T040.Clear()
            newlist_T040 = Nothing
            ' Releases the temporary copy list and forces a full collection before the next table
            ' is copied, to keep peak memory down.
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            System.GC.Collect()

            ' T041 is copied with the same steps as T040: collect copies, delete the target rows,
            ' add the copies.
            Dim newlist_T041 As New List(Of DataSet_Sekkeisyo.T041Row)
            Dim lists_T041 = _dsSekkeisyo.T041.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No AndAlso c.L001_積算No = source積算ID)
            For Each c In lists_T041
                Dim new_row As DataSet_Sekkeisyo.T041Row = _dsSekkeisyo.T041.NewT041Row()
                For i As Integer = 0 To _dsSekkeisyo.T041.Columns.Count - 1
                    new_row(i) = c(i)
                Next i
                'L001 積算ID set
                new_row.L001_積算No = create積算ID
                newlist_T041.Add(new_row)
            Next
            If _dmSekkeisyo.Delete_T041_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, create積算ID) Then
                For Each c In newlist_T041
                    Try
                        _dsSekkeisyo.T041.AddT041Row(c)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
                    End Try
                Next
            End If
            newlist_T041.Clear()
            newlist_T041 = Nothing
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            System.GC.Collect()

            ' T042 is copied with the same collect, delete and add sequence.
            Dim newlist_T042 As New List(Of DataSet_Sekkeisyo.T042Row)
            Dim lists_T042 = _dsSekkeisyo.T042.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No AndAlso c.L001_積算No = source積算ID)
            For Each c In lists_T042
                Dim new_row As DataSet_Sekkeisyo.T042Row = _dsSekkeisyo.T042.NewT042Row()
                For i As Integer = 0 To _dsSekkeisyo.T042.Columns.Count - 1
                    new_row(i) = c(i)
                Next i
                'L001 積算ID set
                new_row.L001_積算No = create積算ID
                newlist_T042.Add(new_row)
            Next
            If _dmSekkeisyo.Delete_T042_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, create積算ID) Then
                For Each c In newlist_T042
                    Try
                        _dsSekkeisyo.T042.AddT042Row(c)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
                    End Try
                Next
            End If
            newlist_T042.Clear()
            newlist_T042 = Nothing
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            System.GC.Collect()

            ' T043 is copied last. No forced collection follows it before True is returned.
            Dim newlist_T043 As New List(Of DataSet_Sekkeisyo.T043Row)
            Dim lists_T043 = _dsSekkeisyo.T043.Where(Function(c) c.RowState <> DataRowState.Deleted AndAlso c.L000_設計書No = Me._T030_設計書.設計書No AndAlso c.L001_積算No = source積算ID)
            For Each c In lists_T043
                Dim new_row As DataSet_Sekkeisyo.T043Row = _dsSekkeisyo.T043.NewT043Row()
                For i As Integer = 0 To _dsSekkeisyo.T043.Columns.Count - 1
                    new_row(i) = c(i)
                Next i
                'L001 積算ID set
                new_row.L001_積算No = create積算ID
                newlist_T043.Add(new_row)
            Next
            If _dmSekkeisyo.Delete_T043_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, create積算ID) Then
                For Each c In newlist_T043
                    Try
                        _dsSekkeisyo.T043.AddT043Row(c)
                    Catch ex As Exception
                        myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
                        myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
                    End Try
                Next
            End If
            newlist_T043.Clear()
            newlist_T043 = Nothing
            Return True

        Catch ex As Exception
            ' The stack trace is logged here, not the message as elsewhere.
            myEventlog.WriteEntry(ex.StackTrace, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.StackTrace, EventLogEntryType.Warning, 1)
            ' RejectChanges reverts every uncommitted change in these six tables, including edits
            ' made before this call. T010, T014, T020 and T024 are not reverted.
            _dsSekkeisyo.T031.RejectChanges()
            _dsSekkeisyo.T000.RejectChanges()
            _dsSekkeisyo.T040.RejectChanges()
            _dsSekkeisyo.T041.RejectChanges()
            _dsSekkeisyo.T042.RejectChanges()
            _dsSekkeisyo.T043.RejectChanges()
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Deletes estimate arg積算ID from T031 and then from T000 and T040 to T043. Each child table is
    ''' refilled for the document first, and its delete runs only if that fill reports success.
    ''' </summary>
    Protected Overrides Function remove積算_Dataset(arg積算ID As Integer) As Boolean
        Dim result As Boolean = False
        Try
            _dmSekkeisyo.Delete_T031_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, arg積算ID)
            If _dmSekkeisyo.T000_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No, False) Then
                _dmSekkeisyo.Delete_T000_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dmSekkeisyo.T040_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No, False) Then
                _dmSekkeisyo.Delete_T040_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dmSekkeisyo.T041_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No, False) Then
                _dmSekkeisyo.Delete_T041_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dmSekkeisyo.T042_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No, False) Then
                _dmSekkeisyo.Delete_T042_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, arg積算ID)
            End If

            If _dmSekkeisyo.T043_FillBy_L000(_dsSekkeisyo, Me._T030_設計書.設計書No, False) Then
                _dmSekkeisyo.Delete_T043_L000_L001(_dsSekkeisyo, _T030_設計書.設計書No, arg積算ID)
            End If
            ' The result becomes True once the sequence finishes without an exception. The delete
            ' calls' own return values do not affect it.
            result = True
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _dsSekkeisyo.T031.RejectChanges()
            _dsSekkeisyo.T000.RejectChanges()
            _dsSekkeisyo.T040.RejectChanges()
            _dsSekkeisyo.T041.RejectChanges()
            _dsSekkeisyo.T042.RejectChanges()
            _dsSekkeisyo.T043.RejectChanges()
        End Try
        Return result
    End Function
    ''' <summary>
    ''' The Y010 to Y013 flags record which of the section IDs 0 to 3 exist. Example: sections 0 and
    ''' 2 give True, False, True, False. The archive row is written before T030, and T030 is saved
    ''' whatever that step returns; a failure there makes the return value False.
    ''' </summary>
    Public Overrides Function save_Database() As Boolean
        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 0).Count > 0 Then
            _dsSekkeisyo.T030(0).Y010_積算1 = True
        Else
            _dsSekkeisyo.T030(0).Y010_積算1 = False
        End If
        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 1).Count > 0 Then
            _dsSekkeisyo.T030(0).Y011_積算2 = True
        Else
            _dsSekkeisyo.T030(0).Y011_積算2 = False
        End If
        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 2).Count > 0 Then
            _dsSekkeisyo.T030(0).Y012_積算3 = True
        Else
            _dsSekkeisyo.T030(0).Y012_積算3 = False
        End If
        If childViewModel_T031_設計書_積算.lstT031_設計書_積算.Where(Function(c) c.T031_L001_積算ID = 3).Count > 0 Then
            _dsSekkeisyo.T030(0).Y013_積算4 = True
        Else
            _dsSekkeisyo.T030(0).Y013_積算4 = False
        End If
        Dim blTemplate = Me.T041Update自動読込設計書ファイルData()
        Return _dmSekkeisyo.T030_Update(_dsSekkeisyo) AndAlso blTemplate
    End Function
    ''' <summary>
    ''' Saves every table of the shared dataset in one data-manager update, not only T030.
    ''' </summary>
    Public Overrides Function save_DataBaseAll() As Boolean
        Return _dmSekkeisyo.Update(_dsSekkeisyo)
    End Function
    ''' <summary>
    ''' Locates the marker row of T041 that holds the auto-load archive: estimate 0, level 0, row 0,
    ''' category 100. The dataset is searched first, and the database is used only if the row is not
    ''' found there.
    ''' </summary>
    Protected Overrides Function T041Fill自動読込設計書ファイルData() As Boolean
        ' Fill
        Dim row = _dsSekkeisyo.T041.Where(Function(a) a.RowState <> DataRowState.Deleted AndAlso a.L000_設計書No = _T030_設計書.設計書No AndAlso
                      a.L001_積算No = 0 AndAlso
                      a.L002_階層ID = 0 AndAlso
                      a.L004_区分行 = 0 AndAlso
                      a.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = 100).FirstOrDefault
        Try
            If row Is Nothing Then
                ' A scratch dataset is used so that only the marker row, not all of estimate 0's
                ' T041 rows, is added to the shared dataset.
                Dim ds As New DataSet_Sekkeisyo
                _dmSekkeisyo.T041_FillBy_L000_L001(ds, _T030_設計書.設計書No, 0)
                row = ds.T041.Where(Function(a) a.L000_設計書No = _T030_設計書.設計書No AndAlso
                              a.L001_積算No = 0 AndAlso
                              a.L002_階層ID = 0 AndAlso
                              a.L004_区分行 = 0 AndAlso
                              a.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = 100).FirstOrDefault
                If row IsNot Nothing Then
                    ' ImportRow appends a copy that keeps the original values and row state. Index
                    ' Count - 1 picks that appended copy, not the scratch row.
                    _dsSekkeisyo.T041.ImportRow(row)
                    _T041Row_自動読込設計書ファイルData = _dsSekkeisyo.T041(_dsSekkeisyo.T041.Count - 1)
                End If
            Else
                _T041Row_自動読込設計書ファイルData = row
            End If
        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
        ' True is also returned when no marker row exists anywhere. In that case the field is not
        ' assigned and keeps its previous value. Only an exception gives False.
        Return True
    End Function
    'save
    Protected Overrides Function T041Update自動読込設計書ファイルData() As Boolean
        Try
            ' Exit Try jumps past the Catch to Return True: having no archive bytes reports
            ' success. A failed lookup reports failure.
            If _byt自動読込設計書lzhファイル Is Nothing Then Exit Try
            If T041Fill自動読込設計書ファイルData() = False Then Return False

            Dim row As DataSet_Sekkeisyo.T041Row
            ' A new marker row is given the same key values that T041Fill searches for, and empty
            ' strings for its text columns, so the next fill finds this row.
            If _T041Row_自動読込設計書ファイルData Is Nothing Then
                'insert
                row = _dsSekkeisyo.T041.NewT041Row 'Dataset T041Insert 
                'パラメータテーブル
                row.B000_制御 = 0
                row.L000_設計書No = _T030_設計書.設計書No
                row.L001_積算No = 0
                row.L002_階層ID = 0
                row.L004_区分行 = 0
                row.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = 100 '設計書基本情報
                row.A001_Key1 = ""
                row.A002_Key2 = ""
                row.A003_Key3 = ""
                row.A011_データ1 = ""
                row.A012_データ2 = ""
                row.A013_データ3 = ""
                row.M010_データ4 = ""
                row.M900_M_予備1 = ""
                _dsSekkeisyo.T041.AddT041Row(row) 'Dataset T041Insert 
            Else
                ' TryCast leaves row as Nothing if the stored object is not a T041Row, and in that
                ' case no bytes are written.
                row = TryCast(_T041Row_自動読込設計書ファイルData, DataSet_Sekkeisyo.T041Row)
                'Update
            End If
            If row IsNot Nothing Then
                row.E010_テンプレート = _byt自動読込設計書lzhファイル
            End If
            ' The boolean returned by T041_Update is not checked. Only an exception makes this
            ' method return False.
            _dmSekkeisyo.T041_Update(_dsSekkeisyo)
        Catch ex As Exception
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the stored archive bytes from the marker row, or Nothing when no marker row has been
    ''' found or its template column is null.
    ''' </summary>
    Protected Overrides Function Get自動読込設計書lzhファイルFromT041Row() As Byte()
        Dim row As DataSet_Sekkeisyo.T041Row = TryCast(_T041Row_自動読込設計書ファイルData, DataSet_Sekkeisyo.T041Row)
        If row Is Nothing Then Return Nothing
        If row.IsE010_テンプレートNull Then Return Nothing
        Return row.E010_テンプレート
    End Function
End Class
