' Builds one basic-unit-price detail line of a design book and supplies the lookups that line
' needs. AddNew_KisoTanka drives the path. It resolves a code replacement and finds the name
' record in the design book's own table, the standard table or the user table. It then finds the
' unit price in the design book table or the ranked price datasets, evaluates unit-conversion and
' machine-operation formulas through ViewModel_Calc and ViewModel_KikaiUnten, and only then
' appends the new T000 and T040 rows. Datasets, index dictionaries and ranked-price maps are
' shared through Application.Current.Properties, so rows and keys loaded on demand here stay
' visible to later calls and other instances. Each Function catches its own exceptions, writes
' them to the event log, the file log and a message box, and returns False.
Imports System.Windows

''' <summary>
''' Instances are light views over shared state: the datasets and dictionaries they grow are
''' references fetched from Application.Current.Properties, so changes made through one instance are
''' seen by all others.
''' </summary>
Public Class ViewModel_KisoTanka
    Inherits FenleTra.ViewModel.ViewModel_Base

    ''' <summary>
    ''' Supplies the CS_Hyoujyun and CS_User connection strings for the two data managers and the
    ''' Workgroup_FilePath used when Access connection strings are built below.
    ''' </summary>
    Public _Global_Variable As DalvoNor.Model.Global_Variable
    ''' <summary>
    ''' Passed to each ViewModel_Cyokkou, ViewModel_Calc and ViewModel_KikaiUnten created here, and
    ''' appended to the Application property keys of the ranked-price maps. A nonzero value also
    ''' enables the lookups in the design book's own T014 and T010 tables.
    ''' </summary>
    Public _intDataSet_Sekkeisyo_No As Integer      '設計書 ViewModelデータセットNo
    ''' <summary>
    ''' Shared standard dataset. T114 rows are appended by the fill methods below and located
    ''' through _dicIndex_T114_A000, and T128 rows are read for machine-operation formulas.
    ''' </summary>
    Public _dsHyoujyun As DalvoNor.Model.DataSet_Hyoujyun
    ''' <summary>
    ''' Shared user dataset, handled like the standard one: T214 rows are appended on demand and
    ''' indexed through _dicIndex_T214_A000, and T228 rows are read for formulas.
    ''' </summary>
    Public _dsUser As DalvoNor.Model.DataSet_User
    ''' <summary>
    ''' Data manager over the standard connection string; its FillBy methods append T114 rows to
    ''' _dsHyoujyun.
    ''' </summary>
    Public _dmHyoujyun As DalvoNor.Model.DataManager_Hyoujyun
    ''' <summary>
    ''' Data manager over the user connection string; its FillBy methods append T214 rows to
    ''' _dsUser.
    ''' </summary>
    Public _dmUser As DalvoNor.Model.DataManager_User

    ''' <summary>
    ''' Maps a T114 A000 ID to its row position in _dsHyoujyun.T114. The fill loops start indexing
    ''' at this dictionary's Count, so it must hold exactly one entry per row already loaded, in row
    ''' order. A duplicate A000 makes Add throw.
    ''' </summary>
    Public _dicIndex_T114_A000 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Maps an A004 standard ID to a Dictionary(Of String, String). Its keys are start date &amp;
    ''' vbCr &amp; end date in yyyy/MM/dd form, and its values are A000 IDs. For example
    ''' "2020/04/01" &amp; vbCr &amp; "2021/03/31" maps to the A000 of one row. Values are typed
    ''' Object and converted implicitly where they are read.
    ''' </summary>
    Public _dicA000_T114_A004_D000_D001 As Dictionary(Of String, Object)

    ''' <summary>
    ''' User counterpart of _dicIndex_T114_A000: A000 to row position in _dsUser.T214, with the same
    ''' rule that Count equals the number of rows already indexed.
    ''' </summary>
    Public _dicIndex_T214_A000 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' User counterpart of the standard date map: A004 to a date-range-keyed map of T214 A000 IDs.
    ''' </summary>
    Public _dicA000_T214_A004_D000_D001 As Dictionary(Of String, Object)
    ''' <summary>
    ''' 設計書マスタの基礎単価名称の変更は行わないために
    ''' デフォルトのDataSet No 0を使用する。
    ''' </summary>
    Public Sub New()
        ' _Global_Variable must already be stored under "variable", because its connection strings
        ' are read two lines below to build the data managers.
        _Global_Variable = Application.Current.Properties("variable")
        _dsHyoujyun = Application.Current.Properties("dataset_hyoujyun")
        _dsUser = Application.Current.Properties("dataset_user")
        _dmHyoujyun = New DalvoNor.Model.DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
        _dmUser = New DalvoNor.Model.DataManager_User(_Global_Variable.CS_User)

        ' These are references to shared dictionaries, so entries added by the fill methods in
        ' this class are seen by every other instance and by later calls.
        _dicIndex_T114_A000 = Application.Current.Properties("dic_hyoujyun_index_t114_a000")
        _dicA000_T114_A004_D000_D001 = Application.Current.Properties("dic_hyoujyun_a000_t114_a004_d000_d001")

        _dicIndex_T214_A000 = Application.Current.Properties("dic_user_index_t214_a000")
        _dicA000_T214_A004_D000_D001 = Application.Current.Properties("dic_user_a000_t214_a004_d000_d001")
    End Sub

    ''' <summary>
    ''' Performs the same setup as the parameterless constructor, then records the dataset number
    ''' that selects which design book dataset the helper view models and the Application property
    ''' keys refer to.
    ''' </summary>
    Public Sub New(intDataSet_Sekkeisyo_No As Integer)
        _Global_Variable = Application.Current.Properties("variable")
        _dsHyoujyun = Application.Current.Properties("dataset_hyoujyun")
        _dsUser = Application.Current.Properties("dataset_user")
        _dmHyoujyun = New DalvoNor.Model.DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
        _dmUser = New DalvoNor.Model.DataManager_User(_Global_Variable.CS_User)

        _dicIndex_T114_A000 = Application.Current.Properties("dic_hyoujyun_index_t114_a000")
        _dicA000_T114_A004_D000_D001 = Application.Current.Properties("dic_hyoujyun_a000_t114_a004_d000_d001")

        _dicIndex_T214_A000 = Application.Current.Properties("dic_user_index_t214_a000")
        _dicA000_T214_A004_D000_D001 = Application.Current.Properties("dic_user_a000_t214_a004_d000_d001")

        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
        End Try
    End Sub


#Region "Add"
    ''' <summary>
    ''' 基礎単価追加 processing
    ''' </summary>
    ''' <param name="intL000"></param>
    ''' <param name="intL001"></param>
    ''' <param name="intL002"></param>
    ''' <param name="intL003"></param>
    ''' <param name="intL004"></param>
    ''' <param name="intL005"></param>
    ''' <param name="strA001"></param>
    ''' <param name="strA006"></param>
    ''' <param name="strA007"></param>
    ''' <param name="strA008"></param>
    ''' <param name="dtmNendo"></param>
    ''' <param name="intKL003">機械運転計算式区分</param>
    ''' <param name="intKL004">機械運転計算式枝</param>
    ''' <param name="decC010"></param>
    ''' <returns></returns>
    Public Function AddNew_KisoTanka(intL000 As Integer, intL001 As Integer, intL002 As Integer,
                              intL003 As Integer, intL004 As Integer,
                              intL005 As Integer, strA001 As String,
                              strA006 As String, strA007 As String, strA008 As String,
                              dtmNendo As Date, intKL003 As Integer, intKL004 As Integer,
                               decC010 As Decimal) As Boolean
        ' Creates a T000 hierarchy row and a T040 detail row, fills the T040 from the name lookup,
        ' the price lookup and the formula evaluation, and adds both rows only at the end. Any
        ' exception before then means neither row is added. Entries already written to
        ' dic_calc_data or through Put_Data remain. Returns True on success; otherwise the failure
        ' is logged and shown and False is returned.
        Try
            ' Each helper view model is created for the same dataset number, so all of them work
            ' on the design book data this instance was built for.
            Dim vmc As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            Dim vmd As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
            Dim sk As New FenleTra.Common.ObraNex.DalviLin
            ' NewT000Row and NewT040Row give detached rows; they join their tables only through
            ' AddT000Row and AddT040Row at the end.
            Dim ts0 As Model.DataSet_Sekkeisyo.T000Row = vmc._dsSekkeisyo.T000.NewT000Row
            Dim rc100 As Model.DataSet_Sekkeisyo.T040Row = vmc._dsSekkeisyo.T040.NewT040Row

            ' GetNew_L002 is called with intL002 before intL002 is copied into either row.
            vmc.GetNew_L002(intL002)
            ts0.L000_設計書No = intL000
            ts0.L001_設計書階層積算No = intL001
            ts0.L002_設計書階層カウントNo = intL002
            ts0.L004_設計書階層親No = intL004
            ts0.L003_設計書階層行 = intL003
            ' A zero quotation ID makes the row refer to itself. For example, intL002 = 57 with
            ' intL005 = 0 stores 57 in L005.
            If intL005 = 0 Then intL005 = intL002
            ts0.L005_設計書階引用ID = intL005

            rc100.L000_設計書No = intL000
            rc100.L001_積算No = intL001
            rc100.L002_階層ID = intL002

            rc100.D000_対象年月日 = dtmNendo
            rc100.A006_区分 = strA006
            ' Maps the A008 type letter to the worker category passed to every Calc call below: K
            ' gives 0, N gives 1, U gives 2, and any other value gives -1.
            Dim intSyokuninKBN As Short
            Select Case strA008
                Case "K" '計上 計算
                    intSyokuninKBN = 0
                Case "N" 'Nで　労務の場合で市場単価のときのみ or 普通の単価のときは労務費しか変わらないので計算する
                    intSyokuninKBN = 1
                Case "U" '設定しない
                    intSyokuninKBN = 2
                Case Else
                    intSyokuninKBN = -1 'エラー　何もしない
            End Select
            ' strMeisyouID keeps the ID as given, because strA001 is passed ByRef to the code
            ' replacement and may come back as the replacement ID.
            Dim strMeisyouID As String = strA001 'カウントIDを使用する
            Dim proValue As Boolean
            ' The parent number intL004 goes in as the hierarchy argument. When a replacement is
            ' found, A000 keeps the original ID and A001 gets the replacement. When none is found,
            ' A000 is left unset and A001 keeps the original ID.
            If Get_KisoTanka_CodeOkikae(intL000, intL001, intL004, strMeisyouID, strA001, proValue) Then
                If proValue Then
                    rc100.A000_カウントID = strMeisyouID
                End If
            Else
                Throw New ApplicationException("基礎単価のコード置換の取得に失敗しました。")
            End If
            rc100.A001_明細ID = strA001

            Dim intSenyou_Hyoujyun_User As Integer
            Dim intData_Senyou_Index As Integer
            Dim intData_Hyoujyun_Index As Integer
            Dim intData_User_Index As Integer

            ' Resolves the name source: 0 is the design book's T014, 1 the standard T114 and 2 the
            ' user T214. The row index comes back in the out parameter for that source. A
            ' successful call that finds nothing leads to the "no name" exception below.
            If Get_KisoTanka_Meisyou(intL000, intL001, strA001, dtmNendo, intSenyou_Hyoujyun_User, intData_Senyou_Index, intData_Hyoujyun_Index, intData_User_Index, proValue) Then
                If proValue Then
                    'データセットNo毎に新しいDicを記憶
                    Dim dicdata As Dictionary(Of String, Integer) = Application.Current.Properties("dic_calc_data")
                    If dicdata.ContainsKey("Kisotanka_Meisyou_Senyou_Hyoujyun_User") = False Then
                        dicdata.Add("Kisotanka_Meisyou_Senyou_Hyoujyun_User", intSenyou_Hyoujyun_User)
                    Else
                        dicdata("Kisotanka_Meisyou_Senyou_Hyoujyun_User") = intSenyou_Hyoujyun_User
                    End If
                    ' Only case 0 writes Kisotanka_Meisyou_Dataset_No. Cases 1 and 2 leave
                    ' whatever an earlier call stored there.
                    Select Case intSenyou_Hyoujyun_User
                        Case 0 '専用から基礎単価を取得
                            If dicdata.ContainsKey("Kisotanka_Meisyou_Dataset_No") = False Then
                                dicdata.Add("Kisotanka_Meisyou_Dataset_No", _intDataSet_Sekkeisyo_No)
                            Else
                                dicdata("Kisotanka_Meisyou_Dataset_No") = _intDataSet_Sekkeisyo_No
                            End If
                            If dicdata.ContainsKey("Kisotanka_Meisyou_Data_Index") = False Then
                                dicdata.Add("Kisotanka_Meisyou_Data_Index", intData_Senyou_Index)
                            Else
                                dicdata("Kisotanka_Meisyou_Data_Index") = intData_Senyou_Index
                            End If
                            Dim rc000 As Model.DataSet_Sekkeisyo.T014Row = vmc._dsSekkeisyo.T014(intData_Senyou_Index)
                            ' The Boolean result of the copy is not acted on. A failed copy has
                            ' already been logged inside the method, and building the line
                            ' continues.
                            If Set_KisoTanka_Meisyou_Senyou(rc100, rc000) Then
                            End If

                        Case 1 '標準から基礎単価名称を取得
                            If dicdata.ContainsKey("Kisotanka_Meisyou_Data_Index") = False Then
                                dicdata.Add("Kisotanka_Meisyou_Data_Index", intData_Hyoujyun_Index)
                            Else
                                dicdata("Kisotanka_Meisyou_Data_Index") = intData_Hyoujyun_Index
                            End If
                            ' A standard name can be overridden by a user T214 row with the same
                            ' A000, found by Get_KisoTanka_Meisyou. When such a row exists its
                            ' fields are copied instead of the standard ones, while the recorded
                            ' data index stays the standard one.
                            If intData_User_Index > -1 Then
                                Dim rc114_214 As Model.DataSet_User.T214Row = _dsUser.T214(intData_User_Index)
                                If Set_KisoTanka_Meisyou_User(rc100, rc114_214) Then
                                End If
                            Else
                                Dim rc114_114 As Model.DataSet_Hyoujyun.T114Row = _dsHyoujyun.T114(intData_Hyoujyun_Index)
                                If Set_KisoTanka_Meisyou_Hyoujyun(rc100, rc114_114) Then
                                End If
                            End If


                        Case 2 'ユーザーから基礎単価名称を取得
                            If dicdata.ContainsKey("Kisotanka_Meisyou_Data_Index") = False Then
                                dicdata.Add("Kisotanka_Meisyou_Data_Index", intData_User_Index)
                            Else
                                dicdata("Kisotanka_Meisyou_Data_Index") = intData_User_Index
                            End If
                            ' In case 2 the user index points into the shared _dsUser.T214, loaded
                            ' and indexed by the name lookup.
                            Dim rc114 As Model.DataSet_User.T214Row = _dsUser.T214(intData_User_Index)
                            If Set_KisoTanka_Meisyou_User(rc100, rc114) Then
                            End If

                        Case Else

                    End Select
                Else
                    Throw New ApplicationException("基礎単価名称がありません。")
                End If
            Else
                Throw New ApplicationException("基礎単価名称の取得に失敗しました。")
            End If

            ' Looks up the machine-operation formula for the type letter, the formula category and
            ' branch, the price category I023 and the date. An intType_Table of 1 selects a
            ' standard T128 row and 2 selects a user T228 row.
            Dim vml As New ViewModel_KikaiUnten(_intDataSet_Sekkeisyo_No)
            Dim iI023 As Short
            ' I023 is set by the name copy above, so this step must follow it; a null I023 passes
            ' 0.
            If Not rc100.IsI023_単価区分_基礎価格区分Null Then iI023 = rc100.I023_単価区分_基礎価格区分
            Dim intKeisanShiki_Id As Integer
            Dim strKeisikey As String = ""
            Dim strKeisanSiki As String = ""
            Dim strMeisyoubiko As String = ""
            Dim intType_Table As Integer
            Dim intDataset_No As Integer
            Dim intData_Index As Integer
            If vml.Get_KikaiUnten_KisoTanka_KeisanShiki(intL000, strA008, intKeisanShiki_Id, intKL003, intKL004, iI023, dtmNendo, intType_Table, intData_Index, proValue) Then
                If proValue Then
                    Select Case intType_Table
                        Case 1
                            Dim recT128 As Model.DataSet_Hyoujyun.T128Row = _dsHyoujyun.T128(intData_Index)
                            If recT128.IsM010_計算式Null = False Then
                                strKeisanSiki = recT128.M010_計算式
                            End If
                            If recT128.IsM900_M_予備1Null = False Then
                                strKeisikey = recT128.M900_M_予備1
                            End If
                        Case 2
                            Dim recT228 As Model.DataSet_User.T228Row = _dsUser.T228(intData_Index)
                            If recT228.IsM010_計算式Null = False Then
                                strKeisanSiki = recT228.M010_計算式
                            End If
                            If recT228.IsM900_M_予備1Null = False Then
                                strKeisikey = recT228.M900_M_予備1
                            End If
                    End Select
                    ' strKeisikey holds the formula row's M900 text. Whatever value 最優先 has, the
                    ' 端数処理 entry read from that text ends up in strMeisyoubiko, which is passed to
                    ' the formula Calc calls further down.
                    Dim strTemp As String = sk.PrmGet(strKeisikey, "最優先")
                    If Not String.IsNullOrEmpty(strTemp) Then
                        If strTemp = "労務端数処理" Then
                            strMeisyoubiko = sk.PrmGet(strKeisikey, "端数処理")
                        Else
                            strMeisyoubiko = sk.PrmGet(strKeisikey, "端数処理")
                        End If
                    Else
                        strMeisyoubiko = sk.PrmGet(strKeisikey, "端数処理")
                    End If

                Else
                    ' A missing formula is an error only when the caller asked for one with a
                    ' positive category. With intKL003 of 0 or less, the line is built without a
                    ' formula.
                    If intKL003 > 0 Then
                        Throw New ApplicationException("機械運転計算式がありません。")
                    End If
                End If
            Else
                Throw New ApplicationException("機械運転計算式の取得に失敗しました。")
            End If
            rc100.C010_数量 = decC010
            ' -1 marks the price as not set. It stays -1 when neither a price row nor a formula
            ' produces a number.
            rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = -1
            Dim strTanniawase As String = ""
            Dim decTanka As Decimal = 0
            Dim strBiko As String = ""
            Dim strTannime As String = ""
            Dim intYuusenjyun_No As Integer
            ' Finds the price row. Source 0 uses the design book's T010. Sources 1 and 2 use the
            ' ranked standard or user price datasets stored under "dataset_hyoujyun_kisotanka" or
            ' "dataset_user_kisotanka" plus the returned dataset number. intSenyou_Hyoujyun_User
            ' is reused as an out value and from here on refers to the price source, not the name
            ' source.
            If Get_KisoTanka_Tanka(intL000, intL001, intL004, strA001, intYuusenjyun_No, intSenyou_Hyoujyun_User, intDataset_No, intData_Index, proValue) Then
                If proValue Then

                    'データセットNo毎に新しいDicを記憶
                    Dim dicdata As Dictionary(Of String, Integer) = Application.Current.Properties("dic_calc_data")
                    If dicdata.ContainsKey("Kisotanka_Tanka_Senyou_Hyoujyun_User") = False Then
                        dicdata.Add("Kisotanka_Tanka_Senyou_Hyoujyun_User", intSenyou_Hyoujyun_User)
                    Else
                        dicdata("Kisotanka_Tanka_Senyou_Hyoujyun_User") = intSenyou_Hyoujyun_User
                    End If

                    If dicdata.ContainsKey("Kisotanka_Tanka_Dataset_No") = False Then
                        dicdata.Add("Kisotanka_Tanka_Dataset_No", intDataset_No)
                    Else
                        dicdata("Kisotanka_Tanka_Dataset_No") = intDataset_No
                    End If
                    If dicdata.ContainsKey("Kisotanka_Tanka_Data_Index") = False Then
                        dicdata.Add("Kisotanka_Tanka_Data_Index", intData_Index)
                    Else
                        dicdata("Kisotanka_Tanka_Data_Index") = intData_Index
                    End If

                    Select Case intSenyou_Hyoujyun_User
                        Case 0 '専用から基礎単価を取得
                            Dim rc014 As Model.DataSet_Sekkeisyo.T010Row = vmc._dsSekkeisyo.T010(intData_Index)
                            ' A unit-conversion formula takes precedence over the stored price.
                            ' Calc receives the formula in strTanniawase, and the same variable is
                            ' then parsed as a Decimal. Only a parsable value sets C011; for
                            ' example, if it holds "1500", C011 becomes 1500. A non-numeric value
                            ' leaves C011 at -1 and decTanka at 0, because TryParse zeroes its
                            ' result on failure.
                            If rc014.IsM020_単位あわせNull = False Then
                                strTanniawase = rc014.M020_単位あわせ
                            End If
                            If String.IsNullOrEmpty(strTanniawase) = False Then
                                If vmd.Calc(101, 256,
                                        intL000, intL001, intL002, 0, "",
                                        dtmNendo, intSyokuninKBN, strTanniawase, strTannime) Then
                                    If Decimal.TryParse(strTanniawase, decTanka) Then
                                        rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka
                                    End If
                                End If
                            Else
                                ' Without a conversion formula, the row's stored C010 price is
                                ' used directly; a null price leaves C011 at -1.
                                If rc014.IsC010_単価Null = False Then
                                    decTanka = rc014.C010_単価
                                    rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka
                                End If
                            End If
                            ' The M900 text is kept as strBiko. Later, if it contains a 割増賃金比
                            ' entry, the whole text is stored as 単価メモ.
                            If rc014.IsM900_M_予備1Null = False Then
                                strBiko = rc014.M900_M_予備1
                            End If
                        Case 1 '標準から基礎単価を取得
                            ' The row comes from the ranked standard price dataset selected by
                            ' intDataset_No, not from _dsHyoujyun. The conversion and fallback
                            ' rules are the same as in case 0.
                            Dim rc114_114 As Model.DataSet_Hyoujyun_KisoTanka.T110Row = CType(Application.Current.Properties("dataset_hyoujyun_kisotanka" & intDataset_No.ToString), Model.DataSet_Hyoujyun_KisoTanka).T110.Item(intData_Index)
                            If rc114_114.IsM020_単位換算式Null = False Then
                                strTanniawase = rc114_114.M020_単位換算式
                            End If
                            If String.IsNullOrEmpty(strTanniawase) = False Then
                                If vmd.Calc(101, 256,
                                        intL000, intL001, intL002, 0, "",
                                        dtmNendo, intSyokuninKBN, strTanniawase, strTannime) Then
                                    If Decimal.TryParse(strTanniawase, decTanka) Then
                                        rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka
                                    End If
                                End If
                            Else
                                If rc114_114.IsC010_単価Null = False Then
                                    decTanka = rc114_114.C010_単価
                                    rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka
                                End If
                            End If
                            If rc114_114.IsM900_M_予備1Null = False Then
                                strBiko = rc114_114.M900_M_予備1
                            End If
                        Case 2 'ユーザーから基礎単価を取得
                            ' The row comes from the ranked user price dataset selected by
                            ' intDataset_No, with the same conversion and fallback rules.
                            Dim rc214 As Model.DataSet_User_KisoTanka.T210Row = CType(Application.Current.Properties("dataset_user_kisotanka" & intDataset_No.ToString), Model.DataSet_User_KisoTanka).T210.Item(intData_Index)
                            If rc214.IsM020_単位換算式Null = False Then
                                strTanniawase = rc214.M020_単位換算式
                            End If
                            If String.IsNullOrEmpty(strTanniawase) = False Then
                                If vmd.Calc(101, 256,
                                        intL000, intL001, intL002, 0, "",
                                        dtmNendo, intSyokuninKBN, strTanniawase, strTannime) Then
                                    If Decimal.TryParse(strTanniawase, decTanka) Then
                                        rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka
                                    End If
                                End If
                            Else
                                If rc214.IsC010_単価Null = False Then
                                    decTanka = rc214.C010_単価
                                    rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka
                                End If
                            End If
                            If rc214.IsM900_M_予備1Null = False Then
                                strBiko = rc214.M900_M_予備1
                            End If
                        Case Else

                    End Select

                End If
            Else
                Throw New ApplicationException("基礎単価単価の取得に失敗しました。")
            End If

            ' Copies the twelve correction settings from the parent into this line's calculation
            ' data. This runs before the Put_Data and Calc calls below.
            If Set_KisoTanka_Property(intL001, intL002, intL004) = False Then
                Throw New ApplicationException("補正関連、プロパティ情報を作成に失敗しました。")
            End If

            ' Stores the base price, remarks and formula category, branch and ID as named
            ' calculation data for this line, using L000, L001 and L002 with sub number 0.
            ' decTanka is whatever the price step produced, or 0 if it produced nothing.
            If intKL003 > 0 Then ' 計算式があるとき
                vmd.Put_Data(intL000, intL001, intL002, 0, "基礎単価", decTanka.ToString, "", "", "", 0D, 0, "", "", 0L, 0, "")
                If rc100.IsA013_備考Null = False Then
                    vmd.Put_Data(intL000, intL001, intL002, 0, "明細備考", rc100.A013_備考, "", "", "", 0D, 0, "", "", 0L, 0, "")
                End If
                vmd.Put_Data(intL000, intL001, intL002, 0, "機械運転計算式区分", intKL003.ToString, "", "", "", 0D, 0, "", "", 0L, 0, "")
                vmd.Put_Data(intL000, intL001, intL002, 0, "機械運転計算式枝", intKL004.ToString, "", "", "", 0D, 0, "", "", 0L, 0, "")
                vmd.Put_Data(intL000, intL001, intL002, 0, "機械運転計算式ｺｰﾄﾞ", intKeisanShiki_Id.ToString, "", "", "", 0D, 0, "", "", 0L, 0, "")

                Dim strTemp As String = sk.PrmGet(strBiko, "割増賃金比")
                If Not String.IsNullOrEmpty(strTemp) Then
                    vmd.Put_Data(intL000, intL001, intL002, 0, "単価メモ", strBiko, "", "", "", 0D, 0, "", "", 0L, 0, "")
                End If

                ' The formula is evaluated first through ViewModel_KikaiUnten, and ViewModel_Calc
                ' is tried only if that returns False. As with the unit conversion, the formula
                ' variable is parsed afterwards and replaces C011 only when it parses as a
                ' Decimal.
                If Not String.IsNullOrEmpty(strKeisanSiki) Then

                    If vml.Calc(101, 256,
                               intL000, intL001, intL002, 0, strMeisyoubiko, dtmNendo, intSyokuninKBN, strKeisanSiki, strTannime) Then
                        If Decimal.TryParse(strKeisanSiki, decTanka) Then
                            rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka

                        End If
                    Else
                        If vmd.Calc(101, 256,
                               intL000, intL001, intL002, 0, strMeisyoubiko, dtmNendo, intSyokuninKBN, strKeisanSiki, strTannime) Then
                            If Decimal.TryParse(strKeisanSiki, decTanka) Then
                                rc100.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decTanka
                            End If
                        End If
                    End If

                End If
                ' A008 keeps the caller's type letter only when a formula category was given;
                ' otherwise a single space is stored.
                rc100.A008_Type = strA008
            Else
                rc100.A008_Type = " "
            End If
            ' Amount, coefficient and the two flags of the new line start at zero.
            rc100.C012_金額 = 0
            rc100.C020_係数 = 0
            rc100.I010_被系 = 0
            rc100.I011_集計 = 0

            ' The hierarchy row is added before the detail row, and both additions are the last
            ' steps, so an earlier exception adds neither.
            vmc._dsSekkeisyo.T000.AddT000Row(ts0)
            vmc._dsSekkeisyo.T040.AddT040Row(rc100)
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function
#End Region

#Region "基礎単価コード置換"
    ''' <summary>
    ''' 基礎単価のコード置換の取得
    ''' </summary>
    ''' <param name="intL001"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_KisoTanka_CodeOkikae(intL000 As Integer, intL001 As Integer, intL002 As Integer,
                                             strA000 As String, ByRef strA001 As String,
                                             ByRef blnData As Boolean) As Boolean

        ' Reads the parent's T007 property as a numeric group number. It then walks T041 rows
        ' keyed by L001, that number, the fixed row kind 7 and a counter starting at 0. A row
        ' whose Key1 equals strA000 supplies its Data1 as the replacement in strA001 and sets
        ' blnData. The method returns True even when nothing matches, leaving strA001 and blnData
        ' as passed in.
        Try
            Dim vmc As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            Dim strData As String = Nothing
            If vmc.Parent_Property_Get_Value(intL001, intL002, intL002,
                                            "T007", strData) Then
                ' An empty value or "_" means no setting. A non-numeric setting also ends without
                ' a replacement, because TryParse fails.
                If String.IsNullOrEmpty(strData) = False AndAlso strData <> "" AndAlso strData <> "_" Then
                    Dim intL003_A As Short = 7 '名称
                    Dim intA013 As Integer
                    If Integer.TryParse(strData, intA013) Then
                        Dim intL004 As Integer = 0
                        ' Example key for intL001 = 12, T007 value 3 and counter 0: "0000000012" &
                        ' vbCr & "0000000003" & vbCr & "00007" & vbCr & "0000000000". The format
                        ' strings fix the widths at 10, 10, 5 and 10 digits.
                        Dim meisyouID As String = intL001.ToString(New String("0"c, 10)) & vbCr _
                                                & intA013.ToString(New String("0"c, 10)) & vbCr _
                                                & intL003_A.ToString(New String("0"c, 5)) & vbCr _
                                                & intL004.ToString(New String("0"c, 10))
                        ' The loop stops at the first counter with no key, so the rows must be
                        ' numbered contiguously from 0. A row at counter 2 is never reached if
                        ' counter 1 is absent.
                        Do While vmc._dicIndex_T041_L001_L002_I000_L004.ContainsKey(meisyouID)
                            Dim rc041 As Model.DataSet_Sekkeisyo.T041Row = vmc._dsSekkeisyo.T041.Item(vmc._dicIndex_T041_L001_L002_I000_L004.Item(meisyouID))

                            ' Only a row whose Key1 is present and equals the original ID, and
                            ' whose Data1 is not null, ends the search. Other rows move the
                            ' counter on.
                            If rc041.IsA001_Key1Null = False AndAlso rc041.A001_Key1 = strA000 AndAlso rc041.IsA011_データ1Null = False Then
                                strA001 = rc041.A011_データ1
                                blnData = True
                                Exit Do
                            End If
                            intL004 += 1
                            meisyouID = intL001.ToString(New String("0"c, 10)) & vbCr _
                                                & intA013.ToString(New String("0"c, 10)) & vbCr _
                                                & intL003_A.ToString(New String("0"c, 5)) & vbCr _
                                                & intL004.ToString(New String("0"c, 10))
                        Loop
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

#End Region


#Region "名称"
    ''' <summary>
    ''' 名称
    ''' </summary>
    ''' <param name="intL001"></param>
    ''' <param name="strA001"></param>
    ''' <param name="intSenyou_Hyoujyun_User">0 設計書 1 標準 2 ユーザー</param>
    ''' <param name="intData_Senyou_Index"></param>
    ''' <param name="intData_Hyoujyun_Index"></param>
    ''' <param name="intData_User_Index"></param>
    ''' <param name="blnData"></param>
    ''' <returns></returns>
    Public Function Get_KisoTanka_Meisyou(intL000 As Integer, intL001 As Integer, strA001 As String, dtmNendo As Date,
                           ByRef intSenyou_Hyoujyun_User As Integer,
                           ByRef intData_Senyou_Index As Integer, ByRef intData_Hyoujyun_Index As Integer, ByRef intData_User_Index As Integer,
                           ByRef blnData As Boolean) As Boolean
        ' Decides the name source in a fixed order. First comes the design book's own T014,
        ' checked only when the dataset number is nonzero. Then come the standard T114 rows whose
        ' date range covers dtmNendo. Then come user T214 rows under strA001 by date, which
        ' override a standard result with source 2. Rows not yet in memory are loaded on demand
        ' and indexed into the shared dictionaries. Returns True whenever no exception occurs;
        ' blnData tells whether any source was found.
        Try
            Dim strHyoujyun_A000 As String = ""
            Dim strUserA000 As String = ""
            Dim StrHyoujyun_UserA004 As String = ""
            Dim dtmUp As DateTime
            Dim dtmDown As DateTime

            ' All outputs are reset, so a caller can read -1 as "no row from that source".
            intSenyou_Hyoujyun_User = -1
            intData_Senyou_Index = -1
            intData_Hyoujyun_Index = -1
            intData_User_Index = -1
            blnData = False
            '専用データがある場合
            Dim dataindex As Integer
            ' VB treats a nonzero Integer as True, so this block runs only when the dataset number
            ' is not 0. It never runs for an instance built with the parameterless constructor.
            If _intDataSet_Sekkeisyo_No Then
                Dim vmc As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
                If vmc._dicIndex_T014_A000.ContainsKey(strA001) Then
                    intSenyou_Hyoujyun_User = 0
                    intData_Senyou_Index = vmc._dicIndex_T014_A000.Item(strA001)
                    blnData = True
                End If
            End If

            If blnData = False Then
                'DBに問い合わせる
                If _dicA000_T114_A004_D000_D001.ContainsKey(strA001) = False Then
                    ' The date map for this ID is fetched only the first time. Afterwards the
                    ' shared dictionary answers, even when it holds an empty map.
                    Get_KisoTanka_Meisyou_Hyoujyun(strA001)
                End If

                strHyoujyun_A000 = ""
                If _dicA000_T114_A004_D000_D001.ContainsKey(strA001) Then
                    Dim dic As Dictionary(Of String, String) = _dicA000_T114_A004_D000_D001(strA001)
                    ' Each key is split back into start and end dates, and both ends are
                    ' inclusive. For example, "2020/04/01" & vbCr & "2021/03/31" matches a
                    ' dtmNendo of 2021/03/31 but not 2021/04/01. The loop does not exit on a
                    ' match, so if ranges overlap, the last matching key in enumeration order
                    ' decides.
                    For Each strkey As String In dic.Keys
                        '年月日検索
                        Dim vKey() As String = strkey.Split(vbCr)
                        If Date.TryParse(vKey(0), dtmUp) AndAlso Date.TryParse(vKey(1), dtmDown) AndAlso
                            (dtmUp <= dtmNendo And dtmDown >= dtmNendo) Then
                            '年月日が一致したデータのA000がIndexにあればOK
                            strHyoujyun_A000 = dic(strkey)
                            If _dicIndex_T114_A000.ContainsKey(strHyoujyun_A000) Then
                                intSenyou_Hyoujyun_User = 1
                                intData_Hyoujyun_Index = _dicIndex_T114_A000.Item(strHyoujyun_A000)
                                blnData = True
                            End If
                        End If
                    Next
                End If

                'ユーザー
                If String.IsNullOrEmpty(strHyoujyun_A000) = False Then
                    If _dicIndex_T214_A000.ContainsKey(strHyoujyun_A000) Then
                        intData_User_Index = _dicIndex_T214_A000(strHyoujyun_A000)
                    Else
                        dataindex = _dsUser.T214.Count
                        ' When the A000 is not indexed yet, the row is fetched by A000. All rows
                        ' sharing its A004 are then fetched and indexed, and their date map is
                        ' registered under that A004.
                        If _dmUser.T214_FillBy_L000_A000(_dsUser, 0, strHyoujyun_A000, False) Then
                            ' This requires the A000 fill to have added exactly one row. Zero or
                            ' several new rows skip the A004 fill and leave intData_User_Index at
                            ' -1.
                            If dataindex = _dsUser.T214.Count - 1 Then
                                StrHyoujyun_UserA004 = _dsUser.T214(dataindex).A004_基礎単価標準ID
                                If _dmUser.T214_FillBy_L000_A004(_dsUser, 0, StrHyoujyun_UserA004, False) Then
                                    Dim dic0 As New Dictionary(Of String, String)
                                    ' Indexing starts at the dictionary's Count, so the row
                                    ' fetched by A000 and its siblings are all indexed here. This
                                    ' relies on every earlier row already being indexed; a row
                                    ' loaded twice makes Add throw.
                                    For i = _dicIndex_T214_A000.Count To _dsUser.T214.Count - 1

                                        strUserA000 = _dsUser.T214(i).A000_基礎単価カウントID
                                        _dicIndex_T214_A000.Add(strUserA000, i)
                                        dtmUp = _dsUser.T214(i).D000_運用開始年月
                                        dtmDown = _dsUser.T214(i).D001_有効終了年月
                                        dic0.Add(dtmUp.ToString("yyyy/MM/dd") & vbCr & dtmDown.ToString("yyyy/MM/dd"), strUserA000)
                                        If strUserA000 = strHyoujyun_A000 Then
                                            intData_User_Index = i
                                        End If
                                    Next
                                    _dicA000_T214_A004_D000_D001.Add(StrHyoujyun_UserA004, dic0)

                                End If
                            End If
                        End If
                    End If
                End If

                'ユーザーは今回のみ　次の単価から参照してもらう
                If _dicA000_T214_A004_D000_D001.ContainsKey(strA001) = False Then
                    ' The user date map is keyed by strA001 itself, independent of any standard
                    ' match found above.
                    Get_KisoTanka_Meisyou_User(strA001)
                End If
                ' After this reset, strHyoujyun_A000 holds the A000 matched in the user map, or
                ' stays empty. A user match sets source 2 and replaces the user index.
                strHyoujyun_A000 = ""
                If _dicA000_T214_A004_D000_D001.ContainsKey(strA001) Then
                    Dim dic As Dictionary(Of String, String) = _dicA000_T214_A004_D000_D001(strA001)
                    For Each strkey As String In dic.Keys
                        '年月日検索
                        Dim vKey() As String = strkey.Split(vbCr)
                        If Date.TryParse(vKey(0), dtmUp) AndAlso Date.TryParse(vKey(1), dtmDown) AndAlso
                            (dtmUp <= dtmNendo And dtmDown >= dtmNendo) Then
                            '年月日が一致したデータのA000がIndexにあればOK
                            strHyoujyun_A000 = dic(strkey)
                            If _dicIndex_T214_A000.ContainsKey(strHyoujyun_A000) Then
                                intSenyou_Hyoujyun_User = 2
                                intData_User_Index = _dicIndex_T214_A000.Item(strHyoujyun_A000)
                                blnData = True
                            End If
                        End If
                    Next

                End If

                '標準にあったとき　データをまとめて取得する
                If String.IsNullOrEmpty(strHyoujyun_A000) = False AndAlso strHyoujyun_A000.Substring(1, 1) = "0" Then
                    If _dicIndex_T114_A000.ContainsKey(strHyoujyun_A000) Then
                        intData_Hyoujyun_Index = _dicIndex_T114_A000(strHyoujyun_A000)
                    Else
                        '今は未取得
                        dataindex = _dsHyoujyun.T114.Count
                        If _dmHyoujyun.T114_FillBy_L000_A000(_dsHyoujyun, 0, strHyoujyun_A000, False) Then
                            ' As in the user block, the A004 fill happens only when the A000 fill
                            ' added exactly one row.
                            If dataindex = _dsHyoujyun.T114.Count - 1 Then
                                StrHyoujyun_UserA004 = _dsHyoujyun.T114(dataindex).A004_基礎単価標準ID
                                If _dmHyoujyun.T114_FillBy_L000_A004(_dsHyoujyun, 0, StrHyoujyun_UserA004, False) Then
                                    Dim dic0 As New Dictionary(Of String, String)
                                    For i = _dicIndex_T114_A000.Count To _dsHyoujyun.T114.Count - 1

                                        strUserA000 = _dsHyoujyun.T114(i).A000_基礎単価カウントID
                                        _dicIndex_T114_A000.Add(strUserA000, i)
                                        dtmUp = _dsHyoujyun.T114(i).D000_運用開始年月
                                        dtmDown = _dsHyoujyun.T114(i).D001_有効終了年月
                                        dic0.Add(dtmUp.ToString("yyyy/MM/dd") & vbCr & dtmDown.ToString("yyyy/MM/dd"), strUserA000)

                                        If strUserA000 = strHyoujyun_A000 Then
                                            intData_Hyoujyun_Index = i
                                        End If
                                    Next
                                    _dicA000_T114_A004_D000_D001.Add(StrHyoujyun_UserA004, dic0)

                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads all standard T114 rows whose A004 equals strA001, indexes each new row and registers
    ''' their date map under strA001. If the fill succeeds with no rows, an empty map is registered,
    ''' so the caller's ContainsKey check prevents a repeat query. Two rows with the same date range
    ''' make Add throw, and the method returns False without registering the map.
    ''' </summary>
    Public Function Get_KisoTanka_Meisyou_Hyoujyun(strA001 As String) As Boolean
        Try
            Dim strA000 As String = ""

            Dim dtmUp As DateTime
            Dim dtmDown As DateTime
            If _dmHyoujyun.T114_FillBy_L000_A004(_dsHyoujyun, 0, strA001, False) Then

                Dim dic0 As New Dictionary(Of String, String)
                For i = _dicIndex_T114_A000.Count To _dsHyoujyun.T114.Count - 1

                    strA000 = _dsHyoujyun.T114(i).A000_基礎単価カウントID
                    _dicIndex_T114_A000.Add(strA000, i)
                    dtmUp = _dsHyoujyun.T114(i).D000_運用開始年月
                    dtmDown = _dsHyoujyun.T114(i).D001_有効終了年月
                    dic0.Add(dtmUp.ToString("yyyy/MM/dd") & vbCr & dtmDown.ToString("yyyy/MM/dd"), strA000)

                Next
                _dicA000_T114_A004_D000_D001.Add(strA001, dic0)
            End If
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try
    End Function
    ''' <summary>
    ''' User counterpart of the standard loader: fetches T214 rows by A004, indexes them from the
    ''' first unindexed position and registers their date map under strA001, with the same empty-map
    ''' and duplicate-range behaviour.
    ''' </summary>
    Public Function Get_KisoTanka_Meisyou_User(strA001 As String) As Boolean
        Try
            Dim strUserA000 As String = ""

            Dim dtmUp As DateTime
            Dim dtmDown As DateTime
            If _dmUser.T214_FillBy_L000_A004(_dsUser, 0, strA001, False) Then

                Dim dic0 As New Dictionary(Of String, String)
                For i = _dicIndex_T214_A000.Count To _dsUser.T214.Count - 1

                    strUserA000 = _dsUser.T214(i).A000_基礎単価カウントID
                    _dicIndex_T214_A000.Add(strUserA000, i)
                    dtmUp = _dsUser.T214(i).D000_運用開始年月
                    dtmDown = _dsUser.T214(i).D001_有効終了年月
                    dic0.Add(dtmUp.ToString("yyyy/MM/dd") & vbCr & dtmDown.ToString("yyyy/MM/dd"), strUserA000)

                Next
                _dicA000_T214_A004_D000_D001.Add(strA001, dic0)
            End If
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 設計書の追にて、基礎単価名称を取得した場合
    ''' 追されるRowに基礎単価名称項目を代入する must use as view model
    ''' </summary>
    ''' <returns></returns>
    Public Function Set_KisoTanka_Meisyou_Senyou(ByRef recT040 As Model.DataSet_Sekkeisyo.T040Row, recT014 As Model.DataSet_Sekkeisyo.T014Row) As Boolean
        ' Copies name attributes from a design book T014 row into the new T040 row and sets A003
        ' to "O", A006 to "D" and A007 to "Z". Each field is copied only when its source is not
        ' null. Name and spec are combined into M032 through PrmSet, under the first four
        ' characters of their column names, "A011" and "A012". I050 and I051 both take I021, and
        ' I046 takes I023_予備.
        Try
            Dim sk As New FenleTra.Common.ObraNex.DalviLin
            ' The empty T040 table is created only to read column names for the M032 keys.
            Dim dtbT040 As New Model.DataSet_Sekkeisyo.T040DataTable
            Dim strSyousai As String

            recT040.A003_ユーザー_標準ユーザー = "O"
            If recT014.IsA004_基礎単価標準IDNull = False Then
                recT040.A004_ユーザーID = recT014.A004_基礎単価標準ID
            End If

            recT040.A006_区分 = "D"
            recT040.A007_標準ユーザー = "Z"
            If recT014.IsA010_カナ名Null = False Then
                recT040.A010_カナ名 = recT014.A010_カナ名
            End If
            If recT014.IsA011_名称Null = False Then
                strSyousai = sk.PrmSet(strSyousai, dtbT040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT014.A011_名称)
            End If
            If recT014.IsA012_規格Null = False Then
                strSyousai = sk.PrmSet(strSyousai, dtbT040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT014.A012_規格)
            End If
            recT040.M032_M_予備1 = strSyousai
            If recT014.IsA013_備考Null = False Then
                recT040.A013_備考 = recT014.A013_備考
            End If
            If recT014.IsA014_単位Null = False Then
                recT040.A014_単位 = recT014.A014_単位
            End If
            If recT014.IsA015_キーワードNull = False Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT014.A015_キーワード
            End If
            If recT014.IsD010_更新日Null = False Then

                recT040.D010_更新日 = recT014.D010_更新日

            End If
            If recT014.IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null = False Then
                recT040.I020_集計区分_材料費_労務費_経費_損料_市場単価 = recT014.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End If
            If recT014.IsI011_特殊製品_0_標準_1_特殊製品Null = False Then

                recT040.I021_特殊製品_標準_特殊製品 = recT014.I011_特殊製品_0_標準_1_特殊製品

            End If
            If recT014.IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull = False Then
                recT040.I022_一覧優先_設定しない_する_一覧で上にくるかどうか = recT014.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End If
            If recT014.IsI013_単価区分_0_標準_1200_1299_賃料Null = False Then
                recT040.I023_単価区分_基礎価格区分 = recT014.I013_単価区分_0_標準_1200_1299_賃料
            End If
            If recT014.IsI014_共通仮設費_0_設定する_1_しないNull = False Then
                recT040.I024_共通仮設費_設定する_しない = recT014.I014_共通仮設費_0_設定する_1_しない
            End If
            If recT014.IsI015_現場管理費_0_設定する_1_しないNull = False Then

                recT040.I025_現場管理費_設定する_しない = recT014.I015_現場管理費_0_設定する_1_しない

            End If
            If recT014.IsI016_一般管理費_0_設定する_1_しないNull = False Then

                recT040.I026_一般管理費_設定する_しない = recT014.I016_一般管理費_0_設定する_1_しない

            End If
            If recT014.IsI022_諸経費_0_設定する_1_しないNull = False Then

                recT040.I053_諸経費_設定する_しない = recT014.I022_諸経費_0_設定する_1_しない

            End If
            If recT014.IsI017_燃料区分_T116の機械運転明細の燃料の中身Null = False Then
                recT040.I027_燃料区分_計算式区分 = recT014.I017_燃料区分_T116の機械運転明細の燃料の中身
            End If
            If recT014.IsI018_歩掛集計分類_0_9_分類Null = False Then

                recT040.I028_歩掛集計分類 = recT014.I018_歩掛集計分類_0_9_分類
            End If
            If recT014.IsC010_労務歩掛_集計区分eq市場単価のときのみNull = False Then
                recT040.C040_労務歩掛_集計区分eq市場単価のときのみ = recT014.C010_労務歩掛_集計区分eq市場単価のときのみ
            End If
            If recT014.IsI020_処分費_0_設定しない_1_設定するNull = False Then
                recT040.I045_処分費_0_設定しない_1_設定する = recT014.I020_処分費_0_設定しない_1_設定する
            End If
            If recT014.IsI023_予備Null = False Then
                recT040.I046_スクラップ費_0_設定しない_1_設定する = recT014.I023_予備
            End If
            If recT014.IsI021_率掛処理_0_対象にする_1_対象にしないNull = False Then
                recT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = recT014.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            If recT014.IsI021_率掛処理_0_対象にする_1_対象にしないNull = False Then
                recT040.I051_率掛処理_明細の設定_対象にする_対象にしない = recT014.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

    ''' <summary>
    ''' 設計書の追にて、基礎単価名称を取得した場合
    ''' 追されるRowに基礎単価名称項目を代入する must use as view model
    ''' </summary>
    ''' <returns></returns>
    Public Function Set_KisoTanka_Meisyou_Hyoujyun(ByRef recT040 As Model.DataSet_Sekkeisyo.T040Row, recT114 As Model.DataSet_Hyoujyun.T114Row) As Boolean
        ' Same copy as the design book version but from a standard T114 row. A003 and A007 are set
        ' to "0", A006 to "D", and I046 takes I023_スクラップ費.
        Try
            Dim sk As New FenleTra.Common.ObraNex.DalviLin
            Dim dtbT040 As New Model.DataSet_Sekkeisyo.T040DataTable
            Dim strSyousai As String

            recT040.A003_ユーザー_標準ユーザー = "0"
            If recT114.IsA004_基礎単価標準IDNull = False Then
                recT040.A004_ユーザーID = recT114.A004_基礎単価標準ID
            End If

            recT040.A006_区分 = "D"
            recT040.A007_標準ユーザー = "0"
            If recT114.IsA010_カナ名Null = False Then
                recT040.A010_カナ名 = recT114.A010_カナ名
            End If
            If recT114.IsA011_名称Null = False Then
                strSyousai = sk.PrmSet(strSyousai, dtbT040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT114.A011_名称)
            End If
            If recT114.IsA012_規格Null = False Then
                strSyousai = sk.PrmSet(strSyousai, dtbT040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT114.A012_規格)
            End If
            recT040.M032_M_予備1 = strSyousai
            If recT114.IsA013_備考Null = False Then
                recT040.A013_備考 = recT114.A013_備考
            End If
            If recT114.IsA014_単位Null = False Then
                recT040.A014_単位 = recT114.A014_単位
            End If
            If recT114.IsA015_キーワードNull = False Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT114.A015_キーワード
            End If
            If recT114.IsD010_更新日Null = False Then

                recT040.D010_更新日 = recT114.D010_更新日
            End If
            If recT114.IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null = False Then
                recT040.I020_集計区分_材料費_労務費_経費_損料_市場単価 = recT114.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End If
            If recT114.IsI011_特殊製品_0_標準_1_特殊製品Null = False Then

                recT040.I021_特殊製品_標準_特殊製品 = recT114.I011_特殊製品_0_標準_1_特殊製品

            End If
            If recT114.IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull = False Then
                recT040.I022_一覧優先_設定しない_する_一覧で上にくるかどうか = recT114.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End If
            If recT114.IsI013_単価区分_0_標準_1200_1299_賃料Null = False Then
                recT040.I023_単価区分_基礎価格区分 = recT114.I013_単価区分_0_標準_1200_1299_賃料
            End If
            If recT114.IsI014_共通仮設費_0_設定する_1_しないNull = False Then
                recT040.I024_共通仮設費_設定する_しない = recT114.I014_共通仮設費_0_設定する_1_しない
            End If
            If recT114.IsI015_現場管理費_0_設定する_1_しないNull = False Then

                recT040.I025_現場管理費_設定する_しない = recT114.I015_現場管理費_0_設定する_1_しない

            End If
            If recT114.IsI016_一般管理費_0_設定する_1_しないNull = False Then

                recT040.I026_一般管理費_設定する_しない = recT114.I016_一般管理費_0_設定する_1_しない

            End If
            If recT114.IsI022_諸経費_0_設定する_1_しないNull = False Then

                recT040.I053_諸経費_設定する_しない = recT114.I022_諸経費_0_設定する_1_しない

            End If
            If recT114.IsI017_燃料区分_T116の機械運転明細の燃料の中身Null = False Then
                recT040.I027_燃料区分_計算式区分 = recT114.I017_燃料区分_T116の機械運転明細の燃料の中身
            End If
            If recT114.IsI018_歩掛集計分類_0_9_分類Null = False Then
                recT040.I028_歩掛集計分類 = recT114.I018_歩掛集計分類_0_9_分類
            End If
            If recT114.IsC010_労務歩掛_集計区分eq市場単価のときのみNull = False Then
                recT040.C040_労務歩掛_集計区分eq市場単価のときのみ = recT114.C010_労務歩掛_集計区分eq市場単価のときのみ
            End If
            If recT114.IsI020_処分費_0_設定しない_1_設定するNull = False Then
                recT040.I045_処分費_0_設定しない_1_設定する = recT114.I020_処分費_0_設定しない_1_設定する
            End If
            If recT114.IsI023_スクラップ費_0_設定しない_1_設定するNull = False Then
                recT040.I046_スクラップ費_0_設定しない_1_設定する = recT114.I023_スクラップ費_0_設定しない_1_設定する
            End If
            If recT114.IsI021_率掛処理_0_対象にする_1_対象にしないNull = False Then
                recT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = recT114.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            If recT114.IsI021_率掛処理_0_対象にする_1_対象にしないNull = False Then
                recT040.I051_率掛処理_明細の設定_対象にする_対象にしない = recT114.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function


    ''' <summary>
    ''' 設計書の追にて、基礎単価名称を取得した場合
    ''' 追されるRowに基礎単価名称項目を代入する must use as view model
    ''' </summary>
    ''' <returns></returns>
    Public Function Set_KisoTanka_Meisyou_User(ByRef recT040 As Model.DataSet_Sekkeisyo.T040Row, recT214 As Model.DataSet_User.T214Row) As Boolean
        ' Same copy from a user T214 row, with A003 and A007 set to "Z" and A006 to "D". I050 and
        ' I051 again both take I021.
        Try
            Dim sk As New FenleTra.Common.ObraNex.DalviLin
            Dim dtbT040 As New Model.DataSet_Sekkeisyo.T040DataTable
            Dim strSyousai As String

            recT040.A003_ユーザー_標準ユーザー = "Z"
            If recT214.IsA004_基礎単価標準IDNull = False Then
                recT040.A004_ユーザーID = recT214.A004_基礎単価標準ID
            End If

            recT040.A006_区分 = "D"
            recT040.A007_標準ユーザー = "Z"
            If recT214.IsA010_カナ名Null = False Then
                recT040.A010_カナ名 = recT214.A010_カナ名
            End If
            If recT214.IsA011_名称Null = False Then
                strSyousai = sk.PrmSet(strSyousai, dtbT040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT214.A011_名称)
            End If
            If recT214.IsA012_規格Null = False Then
                strSyousai = sk.PrmSet(strSyousai, dtbT040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT214.A012_規格)
            End If
            recT040.M032_M_予備1 = strSyousai
            If recT214.IsA013_備考Null = False Then
                recT040.A013_備考 = recT214.A013_備考
            End If
            If recT214.IsA014_単位Null = False Then
                recT040.A014_単位 = recT214.A014_単位
            End If
            If recT214.IsA015_キーワードNull = False Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT214.A015_キーワード
            End If
            If recT214.IsD010_更新日Null = False Then

                recT040.D010_更新日 = recT214.D010_更新日
            End If
            If recT214.IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null = False Then
                recT040.I020_集計区分_材料費_労務費_経費_損料_市場単価 = recT214.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End If
            If recT214.IsI011_特殊製品_0_標準_1_特殊製品Null = False Then

                recT040.I021_特殊製品_標準_特殊製品 = recT214.I011_特殊製品_0_標準_1_特殊製品

            End If
            If recT214.IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull = False Then
                recT040.I022_一覧優先_設定しない_する_一覧で上にくるかどうか = recT214.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End If
            If recT214.IsI013_単価区分_0_標準_1200_1299_賃料Null = False Then
                recT040.I023_単価区分_基礎価格区分 = recT214.I013_単価区分_0_標準_1200_1299_賃料
            End If
            If recT214.IsI014_共通仮設費_0_設定する_1_しないNull = False Then
                recT040.I024_共通仮設費_設定する_しない = recT214.I014_共通仮設費_0_設定する_1_しない
            End If
            If recT214.IsI015_現場管理費_0_設定する_1_しないNull = False Then

                recT040.I025_現場管理費_設定する_しない = recT214.I015_現場管理費_0_設定する_1_しない

            End If
            If recT214.IsI016_一般管理費_0_設定する_1_しないNull = False Then

                recT040.I026_一般管理費_設定する_しない = recT214.I016_一般管理費_0_設定する_1_しない

            End If
            If recT214.IsI022_諸経費_0_設定する_1_しないNull = False Then
                recT040.I053_諸経費_設定する_しない = recT214.I022_諸経費_0_設定する_1_しない
            End If
            If recT214.IsI017_燃料区分_T116の機械運転明細の燃料の中身Null = False Then
                recT040.I027_燃料区分_計算式区分 = recT214.I017_燃料区分_T116の機械運転明細の燃料の中身
            End If

            If recT214.IsI018_歩掛集計分類_0_9_分類Null = False Then

                recT040.I028_歩掛集計分類 = recT214.I018_歩掛集計分類_0_9_分類
            End If
            If recT214.IsC010_労務歩掛_集計区分eq市場単価のときのみNull = False Then
                recT040.C040_労務歩掛_集計区分eq市場単価のときのみ = recT214.C010_労務歩掛_集計区分eq市場単価のときのみ
            End If
            If recT214.IsI020_処分費_0_設定しない_1_設定するNull = False Then
                recT040.I045_処分費_0_設定しない_1_設定する = recT214.I020_処分費_0_設定しない_1_設定する
            End If
            If recT214.IsI023_スクラップ費_0_設定しない_1_設定するNull = False Then
                recT040.I046_スクラップ費_0_設定しない_1_設定する = recT214.I023_スクラップ費_0_設定しない_1_設定する
            End If
            If recT214.IsI021_率掛処理_0_対象にする_1_対象にしないNull = False Then
                recT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = recT214.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            If recT214.IsI021_率掛処理_0_対象にする_1_対象にしないNull = False Then
                recT040.I051_率掛処理_明細の設定_対象にする_対象にしない = recT214.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

#End Region

#Region "単価取得"
    ''' <summary>
    ''' 基礎単価の明細単価を取得
    ''' </summary>
    ''' <param name="intL002"></param>
    ''' <param name="blnData"></param>
    ''' <returns></returns>
    Public Function Get_KisoTanka_Tanka(intL000 As Integer, intL001 As Integer, intL002 As Integer,
                                        strA001 As String, ByRef intYuusenjyun_No As Integer, ByRef intSenyou_Hyoujyun_User As Integer,
                                        ByRef intDataSet_No As Integer, ByRef intData_Index As Integer, ByRef blnData As Boolean) As Boolean
        ' Finds the price row for strA001. For source 0, intDataSet_No is 0 and intData_Index
        ' points into the design book's T010; otherwise both come from the ranked search. Returns
        ' True unless the ranked search reports failure; blnData tells whether a row was found.
        Try
            blnData = False
            '専用データがある場合
            If _intDataSet_Sekkeisyo_No Then
                Dim vmc As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                If vmc._dicIndex_T010_A000.ContainsKey(strA001) Then
                    intSenyou_Hyoujyun_User = 0
                    intDataSet_No = 0
                    intData_Index = vmc._dicIndex_T010_A000.Item(strA001)
                    '専用項目の参照
                    blnData = True
                End If
            End If

            If blnData = False Then

                If Get_KisoTanka_Tanka_Yuusenjyun(intL000, intL001, intL002, strA001, intYuusenjyun_No, intSenyou_Hyoujyun_User, intDataSet_No, intData_Index, blnData) = False Then
                    Throw New ApplicationException("設計書単価優先順を取得できませんでした。")
                End If
            End If

            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Walks the ranked price datasets configured for this design book. Keys are L001 &amp; vbCr
    ''' &amp; a two-digit rank; for example, L001 5 and rank 3 give "5" &amp; vbCr &amp; "03",
    ''' mapping to a dataset number and to an lst_tankaname index. The first dataset holding a row
    ''' for strA001 with a non-null price wins, and a null price moves on to the next rank. Returns
    ''' True with blnData False when no rank qualifies, and False when Get_Yuusenjyun_Tanka fails.
    ''' </summary>
    Private Function Get_KisoTanka_Tanka_Yuusenjyun(intL000 As Integer, intL001 As Integer, intL002 As Integer, strA001 As String,
                                                    ByRef intYuusenjyun_No As Integer, ByRef intHyoujyun_User As Integer,
                                                    ByRef intDataSet_No As Integer, ByRef intData_Index As Integer,
                                                    ByRef blnData As Boolean) As Boolean

        Try
            ' The starting rank defaults to 0, which is tried first. The registration in this
            ' class writes ranks 1 to 20 only.
            Dim minYuusenjyun_No As Integer = 0

            Dim vml As New ViewModel_Tanka
            '基礎単価優先順番号を前の設計書情報から取得してみる
            Dim dicKisoTanka_Yuusenjyun_Tankaname As Dictionary(Of String, Integer) = _
            Application.Current.Properties("dic_sekkeisyo_kisotanka_yuusenjun_tankaname" & _intDataSet_Sekkeisyo_No.ToString)

            Dim dicKisoTanka_Yuusenjyun_DataSet As Dictionary(Of String, Integer) = _
            Application.Current.Properties("dic_sekkeisyo_kisotanka_yuusenjun_dataset" & _intDataSet_Sekkeisyo_No.ToString)
            Dim lstTankaName As List(Of Model.Row_TankaName) = Application.Current.Properties("lst_tankaname")

            '優先順位が記憶されていなければ検索で取って来る

            Dim strKey As String
            ' An intL002 of -1 skips the top-priority lookup and starts from rank 0.
            If intL002 <> -1 Then
                Dim vmc As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
                Dim dtb = New Model.DataSet_Sekkeisyo.T040DataTable
                Dim strData As String = Nothing

                ' The parent's M100 property may name a top-priority price set. If it resolves to
                ' a dataset number, the rank of the first key in enumeration order with that
                ' dataset number becomes the starting rank, whatever the L001 part of that key.
                ' For example, "5" & vbCr & "03" maps to 7 and M100 resolves to 7, so rank 3 is
                ' tried first and again in turn.
                If vmc.Parent_Property_Get_Value(intL001, intL002, intL002,
                                                dtb.M100_最優先基礎単価Column.ColumnName.Substring(0, 4), strData) Then
                    If String.IsNullOrEmpty(strData) = False AndAlso strData <> "" AndAlso strData <> "_" Then
                        If vml.Get_DataSet_Yuusenjyun_Tanka(strData, intDataSet_No, blnData) Then
                            If blnData Then
                                For Each strKey In dicKisoTanka_Yuusenjyun_DataSet.Keys
                                    If dicKisoTanka_Yuusenjyun_DataSet.Item(strKey) = intDataSet_No Then
                                        Dim vkey() As String = strKey.Split(vbCr)

                                        ' A rank part that does not parse leaves minYuusenjyun_No
                                        ' at 0, because TryParse zeroes its result.
                                        If Integer.TryParse(vkey(1), minYuusenjyun_No) = False Then
                                        End If
                                        Exit For
                                    End If
                                Next

                            End If

                        End If
                    End If

                End If

            End If

            For i As Integer = 0 To 20

                If i = 0 Then
                    intYuusenjyun_No = minYuusenjyun_No

                Else
                    intYuusenjyun_No = i

                End If

                strKey = intL001.ToString & vbCr & intYuusenjyun_No.ToString("00")
                If dicKisoTanka_Yuusenjyun_DataSet.ContainsKey(strKey) Then
                    intDataSet_No = dicKisoTanka_Yuusenjyun_DataSet(strKey)
                    If dicKisoTanka_Yuusenjyun_Tankaname.ContainsKey(strKey) Then
                        ' The table kind is read from characters 2 to 4 of the table name and
                        ' compared with the same characters of the standard and user price-table
                        ' constants. 1 means standard and 2 means user. If the rank has no name
                        ' entry or neither constant matches, intHyoujyun_User keeps its previous
                        ' value.
                        Dim strTable As String = lstTankaName(dicKisoTanka_Yuusenjyun_Tankaname(strKey)).TableName.Substring(1, 3)

                        If strTable = Model.Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.TANKA_TABLE.Substring(1, 3) Then
                            intHyoujyun_User = 1                                  '標準単価
                        ElseIf strTable = Model.Global_Const.CT_USER_KISOTANKA_TBL.TANKA_TABLE.Substring(1, 3) Then
                            intHyoujyun_User = 2                                  'ユーザー単価
                        End If

                    End If
                    If vml.Get_Yuusenjyun_Tanka(intL000, intL001, "D",
                                       strA001, intHyoujyun_User, intDataSet_No, intData_Index, blnData) Then
                        If blnData Then
                            '優先順位とIndexを記憶
                            Select Case intHyoujyun_User
                                Case 1

                                    Dim dataset As Model.DataSet_Hyoujyun_KisoTanka = Application.Current.Properties("dataset_hyoujyun_kisotanka" & intDataSet_No.ToString)
                                    Dim recT As Model.DataSet_Hyoujyun_KisoTanka.T110Row = dataset.T110.Item(intData_Index)
                                    ' A standard row with a null price is skipped and the next
                                    ' rank is tried, so a found row with no price never ends the
                                    ' search.
                                    If recT.IsC010_単価Null Then
                                        blnData = False
                                        Continue For
                                    Else
                                        Return True
                                    End If

                                Case 2
                                    Dim dataset As Model.DataSet_User_KisoTanka = Application.Current.Properties("dataset_user_kisotanka" & intDataSet_No.ToString)
                                    Dim recT As Model.DataSet_User_KisoTanka.T210Row = dataset.T210.Item(intData_Index)
                                    If recT.IsC010_単価Null Then
                                        blnData = False
                                        Continue For
                                    Else
                                        Return True
                                    End If
                                ' Any other kind returns as found without the null-price check.
                                Case Else
                                    Return True

                            End Select

                        End If

                    Else
                        ' A failed dataset lookup is logged as an Error and ends the whole search
                        ' with False, even if later ranks exist.
                        _myFilelog.Append("基礎単価データセットを取得できませんでした。", EventLogEntryType.Error, CInt(EventLogID.基本設定))
                        Return False
                    End If
                End If

            Next
            Return True

        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try


    End Function
#End Region

#Region "単価選択Window関連"

    ''' <summary>
    ''' Reads every T110 row of the named standard price table from its Access file and returns the
    ''' ID and price of each row as Row_Select_検索結果_基礎単価 items. Returns False when the name is not
    ''' registered in dic_lst_index_tankaname_table, when its index is past the end of
    ''' lst_tankaname, or when the fill fails. lst結果 is always replaced by a new list, which stays
    ''' empty or partial in those cases.
    ''' </summary>
    Public Function GetLst単価取得_テーブル名指定(テーブル名 As String,
                                                 ByRef lst結果 As List(Of Model.Row_Select_検索結果),
                                                 ByRef 取得結果Row_TankaName As Model.Row_TankaName) As Boolean
        Try
            lst結果 = New List(Of Model.Row_Select_検索結果)
            Dim dicTankaTable_kouji_kiso As Dictionary(Of String, Integer) =
            CType(Application.Current.Properties("dic_lst_index_tankaname_table"), Dictionary(Of String, Integer))
            If dicTankaTable_kouji_kiso.ContainsKey(テーブル名) = False Then
                Return False
            End If
            Dim index As Integer = dicTankaTable_kouji_kiso(テーブル名)
            Dim lstTankaName As List(Of Model.Row_TankaName) = Application.Current.Properties("lst_tankaname")
            ' The registered index must fall inside lst_tankaname; 取得結果Row_TankaName is set only
            ' after this check passes.
            If lstTankaName.Count <= index Then
                Return False
            End If
            取得結果Row_TankaName = lstTankaName(index)

            Dim co As New FenleTra.Common.Access
            ' The connection string targets the ACE OLEDB provider for the file named in the
            ' Row_TankaName entry, with the workgroup file path from the global variable.
            Dim strCS As String = co.Get_ConnectionString(
                           "Microsoft.ACE.OLEDB.12.0",
                          取得結果Row_TankaName.FileName,
                          _Global_Variable.Workgroup_FilePath,
                          Model.Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.PASSWORD,
                          "CTﾕｰｻﾞｰ",
                          "YOUR_WORKGROUP_PASSWORD")

            Dim da As New Model.DataManager_Hyoujyun_KisoTanka(strCS)
            Dim ds As New Model.DataSet_Hyoujyun_KisoTanka
            ' T110 is renamed to the requested table before the fill.
            ds.T110.TableName = テーブル名

            If da.T110_Fill(ds, False) Then

                For Each row As Model.DataSet_Hyoujyun_KisoTanka.T110Row In ds.T110

                    Dim item As New Model.Row_Select_検索結果_基礎単価
                    item.ID = row.A000_基礎単価標準ID
                    ' A null price leaves the item's 単価 at its default, and the item is still
                    ' added.
                    If row.IsC010_単価Null = False Then
                        item.単価 = row.C010_単価
                    End If
                    lst結果.Add(item)
                Next
                ' After copying, the table is cleared and a full collection is forced, so only the
                ' returned list keeps the data.
                ds.T110.Clear()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()

            Else
                Return False

            End If

            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

#End Region

#Region "単価Datasetの取得"
    ''' <summary>
    ''' 優劣位単価を取得する
    ''' </summary>
    ''' <param name="dicKisoTanka_Yuusenjyun_DataSet">Key L001\r1 Data:アクセスDBデータセットNo</param>
    ''' <param name="dicKisoTanka_Yuusenjyun_TankaName"></param>
    ''' <returns></returns>
    Public Function Add_KisoTanka_DataSet_Yuusenjyun_Tanka(intL001 As Integer, recT031 As Model.DataSet_Sekkeisyo.T031Row,
                                                           ByRef dicKisoTanka_Yuusenjyun_DataSet As Dictionary(Of String, Integer),
                                                           ByRef dicKisoTanka_Yuusenjyun_TankaName As Dictionary(Of String, Integer),
                                                           ByRef intError As Integer) As Boolean
        ' Registers each non-null ranked column, M100 to M119, under ranks 1 to 20 through the
        ' per-rank helper. The helper's result is not checked, so a failed rank is logged inside
        ' it and the remaining ranks are still registered. intError is passed to each call.
        Try
            If recT031.IsM100_基礎単価01位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 1, recT031.M100_基礎単価01位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If

            If recT031.IsM101_基礎単価02位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 2, recT031.M101_基礎単価02位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If

            If recT031.IsM102_基礎単価03位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 3, recT031.M102_基礎単価03位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If

            If recT031.IsM103_基礎単価04位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 4, recT031.M103_基礎単価04位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If

            If recT031.IsM104_基礎単価05位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 5, recT031.M104_基礎単価05位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM105_基礎単価06位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 6, recT031.M105_基礎単価06位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM106_基礎単価07位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 7, recT031.M106_基礎単価07位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM107_基礎単価08位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 8, recT031.M107_基礎単価08位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM108_基礎単価09位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 9, recT031.M108_基礎単価09位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM109_基礎単価10位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 10, recT031.M109_基礎単価10位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM110_基礎単価11位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 11, recT031.M110_基礎単価11位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM111_基礎単価12位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 12, recT031.M111_基礎単価12位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM112_基礎単価13位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 13, recT031.M112_基礎単価13位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM113_基礎単価14位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 14, recT031.M113_基礎単価14位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM114_基礎単価15位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 15, recT031.M114_基礎単価15位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM115_基礎単価16位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 16, recT031.M115_基礎単価16位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM116_基礎単価17位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 17, recT031.M116_基礎単価17位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM117_基礎単価18位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 18, recT031.M117_基礎単価18位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM118_基礎単価19位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 19, recT031.M118_基礎単価19位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If
            If recT031.IsM119_基礎単価20位Null = False Then
                Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001, 20, recT031.M119_基礎単価20位, dicKisoTanka_Yuusenjyun_DataSet, dicKisoTanka_Yuusenjyun_TankaName, intError)
            End If


            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Resolves strTanka through ViewModel_Tanka into a dataset number and an lst_tankaname index,
    ''' and records both under L001 &amp; vbCr &amp; the two-digit rank; for example, L001 12 and
    ''' rank 1 give "12" &amp; vbCr &amp; "01". A dataset number of 0 or less is not recorded.
    ''' Registering the same key twice makes Add throw, which is reported and returns False.
    ''' </summary>
    Public Function Add_KisoTanka_DataSet_Yuusenjyun_TankaSub(intL001 As Integer, intYuusenjyun_No As Integer, strTanka As String,
                                                              ByRef dicKisoTanka_Yuusenjyun_DataSet As Dictionary(Of String, Integer),
                                                              ByRef dicKisoTanka_Yuusenjyun_TankaName As Dictionary(Of String, Integer),
                                                              ByRef intError As Integer) As Boolean
        Try
            Dim intDataSet_No As Integer
            Dim intIndex_Tankaname As Integer

            Dim vmt As New ViewModel_Tanka

            If vmt.Add_DataSet_Yuusenjyun_Tanka(strTanka, intDataSet_No, intIndex_Tankaname, intError) Then
                If intDataSet_No > 0 Then
                    dicKisoTanka_Yuusenjyun_DataSet.Add(intL001.ToString & vbCr & intYuusenjyun_No.ToString("00"), intDataSet_No)
                    dicKisoTanka_Yuusenjyun_TankaName.Add(intL001.ToString & vbCr & intYuusenjyun_No.ToString("00"), intIndex_Tankaname)
                End If
            Else
                Throw New ApplicationException("基礎単価" & intYuusenjyun_No.ToString("00") & "データセットを取得できませんでした。")
            End If
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Copies twelve correction settings from the parent node intL004 into the calculation data of
    ''' line intL002, under their Japanese names. The first four property codes are the first four
    ''' characters of the column names M033, C030, C031 and C032; the rest are the codes 5000 to
    ''' 5007. L000 is taken from the design book view model, not from the caller.
    ''' </summary>
    Public Function Set_KisoTanka_Property(intL001 As Integer, intL002 As Integer, intL004 As Integer) As Boolean
        Try
            Dim vmc As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            Dim vml As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
            Dim dtb As New Model.DataSet_Sekkeisyo.T040DataTable
            Dim intL000 As Integer = vmc._L000_設計No

            For i = 1 To 12
                Dim strA000 As String = Nothing
                Dim strMeisyou As String
                Select Case i
                    Case 1
                        strA000 = dtb.M033_労務費一括割増Column.ColumnName.Substring(0, 4)
                        strMeisyou = "労務費一括割増"
                    Case 2
                        strA000 = dtb.C030_労務補正_時間外Column.ColumnName.Substring(0, 4)
                        strMeisyou = "時間外時間"
                    Case 3
                        strA000 = dtb.C031_労務補正_深夜Column.ColumnName.Substring(0, 4)
                        strMeisyou = "深夜時間"
                    Case 4
                        strA000 = dtb.C032_労務補正_休日Column.ColumnName.Substring(0, 4)
                        strMeisyou = "休日時間"
                    Case 5

                        strA000 = "5000"
                        strMeisyou = "稼動状態補正"
                    Case 6

                        strA000 = "5001"
                        strMeisyou = "賃料地域補正"
                    Case 7

                        strA000 = "5002"
                        strMeisyou = "長期貸与補正"
                    Case 8

                        strA000 = "5003"
                        strMeisyou = "賃料夜間割増率"
                    Case 9

                        strA000 = "5004"
                        strMeisyou = "亜熱帯補正"
                    Case 10

                        strA000 = "5005"
                        strMeisyou = "冬期補正"
                    Case 11

                        strA000 = "5006"
                        strMeisyou = "通勤補正"
                    Case 12

                        strA000 = "5007"
                        strMeisyou = "賃料休日割増率"
                    Case Else

                End Select
                Dim strValue As String = Nothing
                ' The lookup result is not checked. A failed lookup leaves strValue as Nothing,
                ' and the entry is deleted below.
                vmc.Parent_Property_Get_Value(intL001, intL004, intL004, strA000, strValue)
                If strValue = "_" Then strValue = Nothing
                ' An empty value or "_" deletes the named entry, so a setting cleared on the
                ' parent is also cleared from the line; any other value is written as text.
                If String.IsNullOrEmpty(strValue) Then

                    If vml.Delete_Data(intL000, intL001, intL002, 0, strMeisyou, "", "", "", "", 0D, 0, "", "", 0L, 0, "") Then
                    End If
                Else
                    vml.Put_Data(intL000, intL001, intL002, 0, strMeisyou, strValue, "", "", "", 0D, 0, "", "", 0L, 0, "")
                End If

            Next
            Return True
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function
#End Region

#Region "基礎単価最初のデータセット名称を取得"

    ''' <summary>
    ''' The text before the first colon names the price set; a colon at position 0 keeps the whole
    ''' string. For names longer than three characters, characters 3 to 17 (Substring(2, 15)) are
    ''' appended to the KIJUN_TABLE constant to form the table name. A name shorter than 17
    ''' characters throws, which is reported and returns False. rowTankaName changes only when True
    ''' is returned.
    ''' </summary>
    Public Function Get_KisoTanka_DataSet_First_Sub(ByRef rowTankaName As Model.Row_TankaName, strSettei As String) As Boolean
        Try
            Dim strTankaNama As String

            If strSettei.IndexOf(":") > 0 Then
                strTankaNama = strSettei.Substring(0, strSettei.IndexOf(":"))
            Else
                strTankaNama = strSettei
            End If
            If strTankaNama.Length > 3 Then

                Dim tx As String = Model.Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.KIJUN_TABLE & strTankaNama.Substring(2, 15)
                Dim lstTankaSyurui As List(Of Model.Row_TankaSyurui) = CType(Application.Current.Properties("lst_tankasyurui"), List(Of Model.Row_TankaSyurui))
                Dim ty As Model.Row_TankaSyurui = Nothing
                ' The kind named 基本単価 must exist in lst_tankasyurui; otherwise False is returned.
                For Each row As Model.Row_TankaSyurui In lstTankaSyurui
                    If row.TankaSyuruiName = "基本単価" Then
                        ty = row
                        Exit For
                    End If
                Next
                If ty Is Nothing Then Return False
                ' Takes the first lst_tankaname entry with that table name and kind whose name is
                ' not 設定しない.
                Dim ro As Model.Row_TankaName = CType(Application.Current.Properties("lst_tankaname"), List(Of Model.Row_TankaName)) _
                    .Where(Function(row0) row0.TableName = tx And row0.TankaSyuruiNo = ty.TankaSyuruiNo And row0.TankaName <> "設定しない") _
                    .FirstOrDefault
                If ro Is Nothing Then Return False
                rowTankaName = ro


                Return True

            End If
            ' Names of three characters or fewer return False without any lookup.
            Return False
        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills T110 of the given standard price dataset from the Access file of rowTankaName. If T110
    ''' already carries this table name and has rows, it returns True without reloading. A table
    ''' with the right name but no rows is fetched again.
    ''' </summary>
    Public Function Fill_KisoTanka(ByRef DataSet_Hyoujyun_KisoTanka As Model.DataSet_Hyoujyun_KisoTanka, rowTankaName As Model.Row_TankaName) As Boolean
        Try
            If DataSet_Hyoujyun_KisoTanka.T110.TableName = rowTankaName.TableName And DataSet_Hyoujyun_KisoTanka.T110.Count > 0 Then
                Return True
            End If
            Dim co As New FenleTra.Common.Access
            Dim strCS As String = co.Get_ConnectionString(
                           "Microsoft.ACE.OLEDB.12.0",
                          rowTankaName.FileName,
                          _Global_Variable.Workgroup_FilePath,
                           Model.Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.PASSWORD,
                          "CTﾕｰｻﾞｰ",
                          "YOUR_WORKGROUP_PASSWORD")
            '別DBからload
            Dim db As New Model.DataManager_Hyoujyun_KisoTanka(strCS)
            ' T110 is renamed to the requested table before the fill, so the cache test above
            ' recognises it on the next call.
            DataSet_Hyoujyun_KisoTanka.T110.TableName = rowTankaName.TableName
            If db.T110_Fill(DataSet_Hyoujyun_KisoTanka, False) Then
                Dim intFillAfter As Integer = DataSet_Hyoujyun_KisoTanka.T110.Count
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            'EventLogに書き込む
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定), Nothing, Nothing, Nothing)
            'DebugLogに書き込む
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            'MessageBoxを表示する
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, CInt(EventLogID.基本設定))
            Return False
        End Try
    End Function

#End Region


End Class
