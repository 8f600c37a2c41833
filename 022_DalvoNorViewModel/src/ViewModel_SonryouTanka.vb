' Builds a new T000 hierarchy row and T040 detail row for one item in the design-document dataset
' held by ViewModel_Cyokkou. The detail is filled in stages: an optional code substitution, a name
' row chosen by the reference date, a price row chosen from the design document or a ranked
' priority list, and a machine-operation formula. AddNew_SonryouTanka drives this sequence through
' the Get_ and Set_ methods and the ViewModel_Calc and ViewModel_KikaiUnten helpers. Shared state
' lives in System.Windows.Application.Current.Properties: the datasets, index and date-range
' dictionaries that the name lookups extend from the database on demand, the priority
' dictionaries, and a "dic_calc_data" dictionary that records which sources were chosen. Each
' function catches its own exceptions, writes them to the event log, a file log and a message box,
' and returns False instead of throwing.
Option Explicit On
Imports DalvoNor.Model
Imports FenleTra.Common

''' <summary>
''' The instance holds references taken from application properties in the constructors. The
''' dictionaries and datasets are shared objects, so rows loaded and entries added here are visible
''' to every other holder of the same properties.
''' </summary>
Public Class ViewModel_SonryouTanka
    Inherits FenleTra.ViewModel.ViewModel_Base

#Region "公開変数"
    ''' <summary>
    ''' グローバル変数
    ''' </summary>
    Public _Global_Variable As Global_Variable
    ''' <summary>
    ''' 設計書No
    ''' </summary>
    Public _intDataSet_Sekkeisyo_No As Integer

    ''' <summary>
    ''' 標準データソース
    ''' </summary>
    Public _dsHyoujyun As DataSet_Hyoujyun
    ''' <summary>
    ''' ユーザーデータソース
    ''' </summary>
    Public _dsUser As DataSet_User

    ''' <summary>
    ''' 標準データマネージャー
    ''' </summary>
    Public _dmHyoujyun As DataManager_Hyoujyun
    ''' <summary>
    ''' ユーザーデータマネージャー
    ''' </summary>
    Public _dmUser As DataManager_User

    ''' <summary>
    ''' 損料単価名用インデックス辞書
    ''' </summary>
    Public _dicIndex_T124_A000 As System.Collections.Generic.Dictionary(Of String, Integer)
    ''' <summary>
    ''' 損料単価名用標準ID・運用開始年月・有効終了年月辞書
    ''' </summary>
    Public _dicA000_T124_A004_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object)

    ''' <summary>
    ''' 損料単価名用インデックス辞書 ユーザー
    ''' </summary>
    Public _dicIndex_T224_A000 As System.Collections.Generic.Dictionary(Of String, Integer)
    ''' <summary>
    ''' 損料単価名用標準ID・運用開始年月・有効終了年月辞書 ユーザー
    ''' </summary>
    Public _dicA000_T224_A004_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object)

#End Region

#Region "Fields"
#End Region

#Region "損料単価選択表示用"
    ''' <summary>
    ''' Leaves _intDataSet_Sekkeisyo_No at 0, which makes Get_SonryouTanka_Meisyou and
    ''' Get_SonryouTanka_Tanka skip the design document's own rows. The "variable" property must
    ''' already hold a Global_Variable, because CS_Hyoujyun and CS_User are read immediately to
    ''' build the two data managers.
    ''' </summary>
    Sub New()
        ' グローバル変数確定
        _Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Global_Variable)
        ' 標準データソース確定
        _dsHyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
        ' ユーザーデータソース確定
        _dsUser = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DataSet_User)

        ' 標準データマネージャー確定
        _dmHyoujyun = New DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
        ' ユーザーデータマネージャー確定
        _dmUser = New DataManager_User(_Global_Variable.CS_User)

        ' 損料単価名インデックス辞書確定
        _dicIndex_T124_A000 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t124_a000"), System.Collections.Generic.Dictionary(Of String, Integer))
        ' 損料単価名標準ID・運用開始年月・有効終了年月辞書確定
        _dicA000_T124_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_a000_t124_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))

        ' 損料単価名インデックス辞書確定 ユーザー
        _dicIndex_T224_A000 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t224_a000"), System.Collections.Generic.Dictionary(Of String, Integer))
        ' 損料単価名標準ID・運用開始年月・有効終了年月辞書確定 ユーザー
        _dicA000_T224_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_user_a000_t224_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))
    End Sub

    ''' <summary>
    ''' Same setup as the parameterless constructor, plus the design-document dataset number. That
    ''' number is passed to every ViewModel_Cyokkou, ViewModel_Calc and ViewModel_KikaiUnten these
    ''' methods create, and it is appended to the names of the priority dictionary properties.
    ''' </summary>
    Public Sub New(ByVal intDataSet_Sekkeisyo_No As Integer)
        ' グローバル変数確定
        _Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Global_Variable)
        ' 標準データソース確定
        _dsHyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
        ' ユーザーデータソース確定
        _dsUser = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DataSet_User)

        ' 標準データマネージャー確定
        _dmHyoujyun = New DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
        ' ユーザーデータマネージャー確定
        _dmUser = New DataManager_User(_Global_Variable.CS_User)

        ' 損料単価名インデックス辞書確定
        _dicIndex_T124_A000 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t124_a000"), System.Collections.Generic.Dictionary(Of String, Integer))
        ' 損料単価名標準ID・運用開始年月・有効終了年月辞書確定
        _dicA000_T124_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_a000_t124_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))
        ' 損料単価名インデックス辞書確定 ユーザー
        _dicIndex_T224_A000 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t224_a000"), System.Collections.Generic.Dictionary(Of String, Integer))
        ' 損料単価名標準ID・運用開始年月・有効終了年月辞書確定 ユーザー
        _dicA000_T224_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_user_a000_t224_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))

        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' 損料単価データを追加する 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddNew_SonryouTanka(ByVal intL000 As Integer, ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal intL003 As Integer, ByVal intL004 As Integer, ByVal intL005 As Integer, _
                                        ByVal strA001 As String, ByVal strA006 As String, ByVal strA007 As String, ByVal strA008 As String, ByVal dtmNendo As Date, _
                                        ByVal intKL003 As Integer, ByVal intKL004 As Integer, ByVal decC010 As Decimal) As Boolean
        ' Nothing is added to the dataset until both rows are complete. If any step throws, the
        ' method logs the error and returns False with no rows appended. Values already written to
        ' dic_calc_data, and entries already stored through ViewModel_Calc, remain in place.
        Try
            '   1.  調書ページデータソース確定
            Dim vmTyousyo As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            '   ２．ViewModel_Calcインスタンス生成（複数使われる）
            Dim vmCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
            '   ３． 計算用テーブルデータセット、データテーブルを生成（複数使われる）
            Dim ssSS As New ObraNex.DalviLin

            '   ４．親になる階層の計算式を取得を挿入			
            '                               
            '   データテーブル更新用の変数					
            Dim rOyaKaisou As DataSet_Sekkeisyo.T000Row = vmTyousyo._dsSekkeisyo.T000.NewT000Row
            ' Both rows are created detached from their tables and gain their values step by step.
            ' They are added only at the very end, so a failure halfway leaves T000 and T040
            ' unchanged.
            Dim rKaisou As DataSet_Sekkeisyo.T040Row = vmTyousyo._dsSekkeisyo.T040.NewT040Row

            '   代入
            vmTyousyo.GetNew_L002(intL002)
            ' The T000 row takes the design, accumulation, count, parent and row-position numbers
            ' exactly as passed. The parent number intL004 is also the item whose properties are
            ' read by the code-substitution step and by Set_SonryouTanka_Property.
            rOyaKaisou.L000_設計書No = intL000
            rOyaKaisou.L001_設計書階層積算No = intL001
            rOyaKaisou.L002_設計書階層カウントNo = intL002
            rOyaKaisou.L004_設計書階層親No = intL004
            rOyaKaisou.L003_設計書階層行 = intL003
            ' A zero reference ID makes the row refer to itself. For example, intL002 = 57 with
            ' intL005 = 0 stores 57 in L005.
            If intL005 = 0 Then
                intL005 = intL002
            End If
            rOyaKaisou.L005_設計書階引用ID = intL005


            ' The detail row carries the same design, accumulation and count numbers as the
            ' hierarchy row. It also takes the reference date and the category code as passed.
            rKaisou.L000_設計書No = intL000
            rKaisou.L001_積算No = intL001
            rKaisou.L002_階層ID = intL002
            ' dtmNendo is the date the name lookup compares against each revision's start and end
            ' dates. The price Calc calls and the formula lookup receive it as well.
            rKaisou.D000_対象年月日 = dtmNendo
            rKaisou.A006_区分 = strA006
            Dim shType As Short
            ' shType is passed as the type argument to every Calc call below. "K" gives 0, "N"
            ' gives 1, "U" gives 2, and any other value, including an empty string, gives -1.
            Select Case strA008
                Case "K" 'K：機械
                    shType = 0
                Case "N" 'N：機械運転
                    shType = 1
                Case "U" 'U：運転単価
                    shType = 2
                Case Else
                    shType = -1
            End Select

            '   標準経費名選択
            Dim blnData As Boolean
            ' strA001_T024 keeps the code as passed. strA001 itself may be replaced through the
            ' ByRef argument of Get_SonryouTanka_CodeOkikae.
            Dim strA001_T024 As String = strA001
            ' The parent number intL004 is passed as the item whose T008 property is read. blnData
            ' is still False here because a local starts at its default value, and the
            ' substitution method only ever sets it to True.
            If Get_SonryouTanka_CodeOkikae(intL000, intL001, intL004, strA001_T024, strA001, blnData) Then
                If blnData Then
                    ' When a substitution occurred, A000 records the original code and A001, set
                    ' just below, records the substituted one. Without a substitution, A000 stays
                    ' at its default.
                    rKaisou.A000_カウントID = strA001_T024
                End If
            Else
                '   エラー
                Throw New System.ApplicationException("損料単価のコード置換の取得に失敗しました。")
            End If

            ' From here on strA001 is the possibly substituted code, so both the name lookup and
            ' the price lookup search for the substituted value.
            rKaisou.A001_明細ID = strA001
            Dim intSenyou_Hyoujyun_User As Integer
            Dim intData_Senyou_Index As Integer
            Dim intData_Hyoujyun_Index As Integer
            Dim intData_User_Index As Integer

            '   損料単価名称取得取得
            If Get_SonryouTanka_Meisyou(intL000, intL001, strA001, dtmNendo, intSenyou_Hyoujyun_User, intData_Senyou_Index, intData_Hyoujyun_Index, intData_User_Index, blnData) Then
                If blnData Then
                    '   カレント設計書階層積算データセット情報
                    Dim _dicCalcData As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_calc_data"), System.Collections.Generic.Dictionary(Of String, Integer))
                    ' dic_calc_data must already be present in the application properties;
                    ' otherwise _dicCalcData is Nothing and the first ContainsKey throws, failing
                    ' the add. Each key is added on first use and overwritten afterwards, so the
                    ' dictionary always reflects the most recent item added.
                    If _dicCalcData.ContainsKey("Sonryoutanka_Meisyou_Senyou_Hyoujyun_User") = False Then
                        _dicCalcData.Add("Sonryoutanka_Meisyou_Senyou_Hyoujyun_User", intSenyou_Hyoujyun_User)
                    Else
                        _dicCalcData("Sonryoutanka_Meisyou_Senyou_Hyoujyun_User") = intSenyou_Hyoujyun_User
                    End If

                    ' Only the dedicated case writes Sonryoutanka_Meisyou_Dataset_No. The standard
                    ' and user cases leave whatever value an earlier call stored under that key.
                    Select Case intSenyou_Hyoujyun_User
                        Case 0  '   0：専用
                            If _dicCalcData.ContainsKey("Sonryoutanka_Meisyou_Dataset_No") = False Then
                                _dicCalcData.Add("Sonryoutanka_Meisyou_Dataset_No", _intDataSet_Sekkeisyo_No)
                            Else
                                _dicCalcData("Sonryoutanka_Meisyou_Dataset_No") = _intDataSet_Sekkeisyo_No
                            End If
                            If _dicCalcData.ContainsKey("Sonryoutanka_Meisyou_Data_Index") = False Then
                                _dicCalcData.Add("Sonryoutanka_Meisyou_Data_Index", intData_Senyou_Index)
                            Else
                                _dicCalcData("Sonryoutanka_Meisyou_Data_Index") = intData_Senyou_Index
                            End If
                            '   設計書から取得
                            Dim recT024 As DataSet_Sekkeisyo.T024Row = vmTyousyo._dsSekkeisyo.T024(intData_Senyou_Index)
                            ' The copy result is not acted on. A failed copy has already been
                            ' logged inside the Set method, and the detail keeps whatever fields
                            ' were filled before the failure.
                            If Set_SonryouTanka_Meisyou_Senyou(rKaisou, recT024) Then
                            Else
                            End If
                        Case 1  '   1：標準
                            If _dicCalcData.ContainsKey("Sonryoutanka_Meisyou_Data_Index") = False Then
                                _dicCalcData.Add("Sonryoutanka_Meisyou_Data_Index", intData_Hyoujyun_Index)
                            Else
                                _dicCalcData("Sonryoutanka_Meisyou_Data_Index") = intData_Hyoujyun_Index
                            End If
                            ' A user index above -1 means Get_SonryouTanka_Meisyou found a user
                            ' row with the same ID as the chosen standard revision. That user row
                            ' is copied in preference to the standard one, while Data_Index still
                            ' records the standard index.
                            If intData_User_Index > -1 Then
                                '   ユーザーから取得
                                Dim recT224 As DataSet_User.T224Row = _dsUser.T224(intData_User_Index)
                                If Set_SonryouTanka_Meisyou_User(rKaisou, recT224) Then
                                Else
                                End If
                            Else
                                '   標準を取得
                                Dim recT124 As DataSet_Hyoujyun.T124Row = _dsHyoujyun.T124(intData_Hyoujyun_Index)
                                If Set_SonryouTanka_Meisyou_Hyoujyun(rKaisou, recT124) Then
                                Else
                                End If
                            End If
                        ' User case: the row comes from T224 in the user dataset, at the index
                        ' found by the date-range match.
                        Case 2  '   2：ユーザー
                            If _dicCalcData.ContainsKey("Sonryoutanka_Meisyou_Data_Index") = False Then
                                _dicCalcData.Add("Sonryoutanka_Meisyou_Data_Index", intData_User_Index)
                            Else
                                _dicCalcData("Sonryoutanka_Meisyou_Data_Index") = intData_User_Index
                            End If
                            '   ユーザーから取得
                            Dim recT224 As DataSet_User.T224Row = _dsUser.T224(intData_User_Index)
                            If Set_SonryouTanka_Meisyou_User(rKaisou, recT224) Then
                            Else
                            End If
                        Case Else
                    End Select
                Else
                    '   エラー
                    Throw New System.ApplicationException("損料単価名称がありません。")
                End If
            Else
                '   エラー
                Throw New System.ApplicationException("損料単価名称の取得に失敗しました。")
            End If

            ' Supplies both the formula lookup below and the first attempt at evaluating that
            ' formula later on.
            Dim vmKikaiUnten As New ViewModel_KikaiUnten(_intDataSet_Sekkeisyo_No)

            ' Read only after a name row has been copied, because the Set methods fill I027 from
            ' the name row's I017. A null I027 falls back to 0.
            Dim shI027_燃料区分_計算式区分 As Short = 0 '    0：標準単価から優先
            If Not rKaisou.IsI027_燃料区分_計算式区分Null() Then
                shI027_燃料区分_計算式区分 = rKaisou.I027_燃料区分_計算式区分
            End If
            ' Holds the formula, its parameter string, and the 端数処理 parameter taken from that
            ' string. All three stay empty when no formula row is found, and strKey_Tanni is later
            ' passed to the formula Calc.
            Dim strM010_計算式 As String = ""
            Dim strM900_M_予備1 As String = ""
            Dim strKey_Tanni As String = ""
            '   機械運転計算式コード
            Dim intKeisanShiki_Code As Integer
            '   機械運転計算式の標準ユーザー区分
            Dim intKeisanShiki_Hyoujyun_User As Integer
            ' Receives the formula row index first. Get_SonryouTanka_Tanka then overwrites it with
            ' the price row index, which the price branches read.
            Dim intData_Index As Integer
            '   機械運転計算式取得
            If vmKikaiUnten.Get_KikaiUnten_SonryouTanka_KeisanShiki(intL000, strA008, intKeisanShiki_Code, _
                                                  intKL003, intKL004, shI027_燃料区分_計算式区分, dtmNendo, intKeisanShiki_Hyoujyun_User, intData_Index, blnData) Then
                ' A missing formula row is an error only when intKL003 is positive. With intKL003
                ' of 0 or less the item continues with an empty formula.
                If blnData Then
                    ' Kind 1 reads T128 from the standard dataset and kind 2 reads T228 from the
                    ' user dataset. Any other kind leaves the formula and its parameters empty.
                    Select Case intKeisanShiki_Hyoujyun_User
                        Case 1          '   標準設計書
                            Dim recT128 As DataSet_Hyoujyun.T128Row = _dsHyoujyun.T128(intData_Index)
                            If Not recT128.IsM010_計算式Null Then
                                strM010_計算式 = recT128.M010_計算式
                            End If
                            If Not recT128.IsM900_M_予備1Null Then
                                strM900_M_予備1 = recT128.M900_M_予備1
                            End If

                        Case 2          '   ユーザー設計書
                            Dim recT228 As DataSet_User.T228Row = _dsUser.T228(intData_Index)
                            If Not recT228.IsM010_計算式Null Then
                                strM010_計算式 = recT228.M010_計算式
                            End If
                            If Not recT228.IsM900_M_予備1Null Then
                                strM900_M_予備1 = recT228.M900_M_予備1
                            End If
                    End Select

                    '   最優先項目を取得
                    Dim strHojyo As String = ssSS.PrmGet(strM900_M_予備1, "最優先")
                    If Not String.IsNullOrEmpty(strHojyo) Then
                        '   最優先拡張式ある
                        If strHojyo = "労務端数処理" Then
                            strKey_Tanni = ssSS.PrmGet(strM900_M_予備1, "端数処理")
                        Else
                            strKey_Tanni = ssSS.PrmGet(strM900_M_予備1, "端数処理")
                        End If
                    Else
                        '   最優先拡張式なし
                        strKey_Tanni = ssSS.PrmGet(strM900_M_予備1, "端数処理")
                    End If
                Else
                    '   エラー
                    If intKL003 > 0 Then
                        Throw New System.ApplicationException("機械運転計算式がありません。")
                    End If
                End If
            Else
                '   エラー
                Throw New System.ApplicationException("機械運転計算式の取得に失敗しました。")
            End If


            '   数量
            rKaisou.C010_数量 = decC010
            '   単位当り
            rKaisou.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = -1

            '   摘要追加
            '   燃料消費率
            Dim strM010_燃料消費率 As String = ""
            '   機械損料単価の単位あわせ
            Dim strM020_単位 As String = ""
            ' C011 was set to -1 just above and keeps that value unless a unit conversion or the
            ' operation formula produces text that parses as a Decimal. decC011 receives each
            ' successful parse.
            Dim decC011_単価_単位当り As Decimal = 0
            '   36協定
            Dim strM900_36協定 As String = ""
            ' Passed as the last argument to every Calc call in this method.
            Dim strTeki As String = ""
            Dim intYuusenjyun_No As Integer
            ' Identifies the rental-price dataset property to read. It is 0 for the design
            ' document's own rows; otherwise the number is appended to the property name.
            Dim intData_Dataset_No As Integer
            '   単価取得
            If Get_SonryouTanka_Tanka(intL000, intL001, intL004, strA001, intYuusenjyun_No, intSenyou_Hyoujyun_User, intData_Dataset_No, intData_Index, blnData) Then
                ' A missing price is not an error: the detail is still built, and C011 keeps -1
                ' unless the operation formula supplies a value.
                If blnData Then
                    '   カレント設計書階層積算データセット情報
                    Dim _dicCalcData As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_calc_data"), System.Collections.Generic.Dictionary(Of String, Integer))
                    ' These three keys record where the price came from, separately from the name
                    ' keys written earlier.
                    If _dicCalcData.ContainsKey("Sonryoutanka_Tanka_Senyou_Hyoujyun_User") = False Then
                        _dicCalcData.Add("Sonryoutanka_Tanka_Senyou_Hyoujyun_User", intSenyou_Hyoujyun_User)
                    Else
                        _dicCalcData("Sonryoutanka_Tanka_Senyou_Hyoujyun_User") = intSenyou_Hyoujyun_User
                    End If
                    If _dicCalcData.ContainsKey("Sonryoutanka_Tanka_Dataset_No") = False Then
                        _dicCalcData.Add("Sonryoutanka_Tanka_Dataset_No", intData_Dataset_No)
                    Else
                        _dicCalcData("Sonryoutanka_Tanka_Dataset_No") = intData_Dataset_No
                    End If
                    If _dicCalcData.ContainsKey("Sonryoutanka_Tanka_Data_Index") = False Then
                        _dicCalcData.Add("Sonryoutanka_Tanka_Data_Index", intData_Index)
                    Else
                        _dicCalcData("Sonryoutanka_Tanka_Data_Index") = intData_Index
                    End If

                    ' Kind 0 reads T020 from the design document, kind 1 reads T120 from a
                    ' standard rental-price dataset, and kind 2 reads T220 from a user one. Each
                    ' branch takes a unit conversion expression, a fuel consumption rate and a
                    ' parameter string.
                    Select Case intSenyou_Hyoujyun_User
                        Case 0  '   0：専用
                            '   設計書から取得
                            Dim recT020 As DataSet_Sekkeisyo.T020Row = vmTyousyo._dsSekkeisyo.T020(intData_Index)
                            If Not recT020.IsM020_単位あわせNull Then
                                strM020_単位 = recT020.M020_単位あわせ
                            End If
                            If Not String.IsNullOrEmpty(strM020_単位) Then
                                ' Calc is given the conversion expression, and the text left in
                                ' strM020_単位 afterwards is parsed. If it reads, say, "1250.5",
                                ' C011 becomes 1250.5; if Calc fails or the text does not parse,
                                ' C011 keeps its earlier value.
                                If vmCalc.Calc(101, 256, intL000, intL001, intL002, 0, "", dtmNendo, shType, strM020_単位, strTeki) Then
                                    If Decimal.TryParse(strM020_単位, decC011_単価_単位当り) Then
                                        rKaisou.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decC011_単価_単位当り
                                    End If
                                End If
                            End If

                            If Not recT020.IsM010_燃料消費率Null Then
                                strM010_燃料消費率 = recT020.M010_燃料消費率
                            End If
                            If Not recT020.IsM900_M_予備1Null Then
                                strM900_36協定 = recT020.M900_M_予備1
                            End If

                        ' The dataset is stored under "dataset_hyoujyun_sonryoutanka" followed by
                        ' the data set number, for example suffix "3" for data set 3. A missing
                        ' property makes the TryCast return Nothing, so the row access throws and
                        ' the whole add fails.
                        Case 1  '   1：標準
                            '   標準設計書から取得
                            Dim recT120 As DataSet_Hyoujyun_SonryouTanka.T120Row = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun_sonryoutanka" & intData_Dataset_No.ToString), DataSet_Hyoujyun_SonryouTanka).T120(intData_Index)
                            If Not recT120.IsM020_単位換算式Null Then
                                strM020_単位 = recT120.M020_単位換算式
                            End If
                            If Not String.IsNullOrEmpty(strM020_単位) Then
                                ' Same evaluation as in the dedicated branch, using the standard
                                ' row's conversion expression.
                                If vmCalc.Calc(101, 256, intL000, intL001, intL002, 0, "", dtmNendo, shType, strM020_単位, strTeki) Then
                                    If Decimal.TryParse(strM020_単位, decC011_単価_単位当り) Then
                                        rKaisou.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decC011_単価_単位当り
                                    End If
                                End If
                            End If

                            If Not recT120.IsM010_燃料消費率Null Then
                                strM010_燃料消費率 = recT120.M010_燃料消費率
                            End If
                            If Not recT120.IsM900_M_予備1Null Then
                                strM900_36協定 = recT120.M900_M_予備1
                            End If

                        ' The user dataset is stored under "dataset_user_sonryoutanka" followed by
                        ' the data set number, with the same conversion, fuel rate and parameter
                        ' handling as the standard branch.
                        Case 2  '   ユーザー設計書から取得
                            Dim recT220 As DataSet_User_SonryouTanka.T220Row = TryCast(System.Windows.Application.Current.Properties("dataset_user_sonryoutanka" & intData_Dataset_No.ToString), DataSet_User_SonryouTanka).T220(intData_Index)
                            If Not recT220.IsM020_単位換算式Null Then
                                strM020_単位 = recT220.M020_単位換算式
                            End If
                            If Not String.IsNullOrEmpty(strM020_単位) Then
                                If vmCalc.Calc(101, 256, intL000, intL001, intL002, 0, "", dtmNendo, shType, strM020_単位, strTeki) Then
                                    If Decimal.TryParse(strM020_単位, decC011_単価_単位当り) Then
                                        rKaisou.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decC011_単価_単位当り
                                    End If
                                End If
                            End If

                            If Not recT220.IsM010_燃料消費率Null Then
                                strM010_燃料消費率 = recT220.M010_燃料消費率
                            End If
                            If Not recT220.IsM900_M_予備1Null Then
                                strM900_36協定 = recT220.M900_M_予備1
                            End If
                        Case Else
                    End Select
                End If
            Else
                '   エラー
                Throw New System.ApplicationException("基礎単価単価の取得に失敗しました。")
            End If

            '   プロパティ情報を作成		
            If Set_SonryouTanka_Property(intL001, intL002, intL004) Then
            Else
                '   エラー
                Throw New System.ApplicationException("補正関連、プロパティ情報を作成に失敗しました。")
            End If

            ' Only a positive intKL003 marks an item with a machine-operation formula. In that
            ' case the descriptive entries are stored, the formula is evaluated and the type
            ' letter is saved; otherwise A008_Type is a single space. The correction properties
            ' just above are copied in both cases.
            If intKL003 > 0 Then
                '   摘要追加
                If Not String.IsNullOrEmpty(strM010_燃料消費率) Then
                    ' Each Put_Data call stores one labelled text value against this item's
                    ' design, accumulation and count numbers. The remaining arguments stay empty
                    ' or zero.
                    vmCalc.Put_Data(intL000, intL001, intL002, 0, "燃料消費率", strM010_燃料消費率, "", "", "", 0D, 0, "", "", 0L, 0, "")
                End If

                '   明細備考追加
                If Not rKaisou.IsA013_備考Null Then
                    ' A013 was copied from the chosen name row by a Set method, so this stores
                    ' that row's remark.
                    vmCalc.Put_Data(intL000, intL001, intL002, 0, "明細備考", rKaisou.A013_備考, "", "", "", 0D, 0, "", "", 0L, 0, "")
                End If

                ' The formula class, branch and resolved code are stored as text alongside the
                ' other entries for this item.
                vmCalc.Put_Data(intL000, intL001, intL002, 0, "機械運転計算式区分", intKL003.ToString, "", "", "", 0D, 0, "", "", 0L, 0, "")

                vmCalc.Put_Data(intL000, intL001, intL002, 0, "機械運転計算式枝", intKL004.ToString, "", "", "", 0D, 0, "", "", 0L, 0, "")

                vmCalc.Put_Data(intL000, intL001, intL002, 0, "機械運転計算式ｺｰﾄﾞ", intKeisanShiki_Code.ToString, "", "", "", 0D, 0, "", "", 0L, 0, "")

                ' The whole price-row parameter string is stored as 単価メモ, but only when a 割増賃金比
                ' parameter can be read from it.
                Dim strHojyo As String = ssSS.PrmGet(strM900_36協定, "割増賃金比")
                If Not String.IsNullOrEmpty(strHojyo) Then
                    vmCalc.Put_Data(intL000, intL001, intL002, 0, "単価メモ", strM900_36協定, "", "", "", 0D, 0, "", "", 0L, 0, "")
                End If

                '   摘要入力　Calc（）
                '   機械運転計算式での計算
                If Not String.IsNullOrEmpty(strM010_計算式) Then
                    ' The ViewModel_KikaiUnten Calc is tried first, and ViewModel_Calc only if it
                    ' reports failure. Because the formula runs after the unit conversion, a
                    ' parseable result here replaces any C011 taken from the conversion.
                    If vmKikaiUnten.Calc(101, 256, intL000, intL001, intL002, 0, strKey_Tanni, dtmNendo, shType, strM010_計算式, strTeki) Then
                        If Decimal.TryParse(strM010_計算式, decC011_単価_単位当り) Then
                            rKaisou.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decC011_単価_単位当り
                        End If
                    Else
                        If vmCalc.Calc(101, 256, intL000, intL001, intL002, 0, strKey_Tanni, dtmNendo, shType, strM010_計算式, strTeki) Then
                            If Decimal.TryParse(strM010_計算式, decC011_単価_単位当り) Then
                                rKaisou.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decC011_単価_単位当り
                            End If
                        End If
                    End If
                End If
                rKaisou.A008_Type = strA008
            Else
                rKaisou.A008_Type = " "
            End If

            '   金額
            rKaisou.C012_金額 = 0
            '   係数
            rKaisou.C020_係数 = 0

            '   階層ID０：摘要
            rKaisou.I010_被系 = 0
            '   階層ID１：機械運転分析表チェック
            rKaisou.I011_集計 = 0

            ' T000 is added before T040, and only after every earlier step has succeeded.
            vmTyousyo._dsSekkeisyo.T000.AddT000Row(rOyaKaisou)
            vmTyousyo._dsSekkeisyo.T040.AddT040Row(rKaisou)

            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)

            ' False tells the caller that nothing was appended; the message has already been
            ' shown.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' 設計書の代入があった場合にはコード置換を行う
    ''' </summary>
    ''' <param name="blnData">代入有無(True:あり,False:なし)</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Public Function Get_SonryouTanka_CodeOkikae(ByVal intL000 As Integer, ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal strA000 As String, ByRef strA001 As String, ByRef blnData As Boolean) As Boolean
        ' The parameter intL002 receives the parent number from AddNew_SonryouTanka. A numeric
        ' T008 property on that item selects a group of T041 rows; the first row whose A001_Key1
        ' equals strA000 supplies the replacement from A011_データ1. The method returns True whether
        ' or not a replacement is found, and blnData is only ever set to True, so the caller must
        ' start it at False.
        Try
            '   1.  調書ページデータソース確定
            Dim vmTyousyo As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            '   A008(経費 = 経費の名称)を取得
            Dim strT008 As String = Nothing
            ' A failed read, an empty value or "_" all mean no substitution. A T008 that is not an
            ' integer is skipped by the TryParse below.
            If vmTyousyo.Parent_Property_Get_Value(intL001, intL002, intL002, "T008", strT008) Then
                If Not String.IsNullOrEmpty(strT008) Then
                    If Not strT008 = "" AndAlso Not strT008 = "_" Then
                        Dim shA002 As Short = 8
                        Dim intA001 As Integer
                        If Integer.TryParse(strT008, intA001) Then
                            Dim intA003 As Integer = 0
                            ' Each part is zero-padded with the custom format "0000000000" or
                            ' "00000" and the parts are joined by carriage returns. For intL001 =
                            ' 12, T008 = "345" and the first sequence, the parts are "0000000012",
                            ' "0000000345", "00008" and "0000000000". The third part is always 8.
                            Dim strKey As String = intL001.ToString(New String("0", 10)) & vbCr & intA001.ToString(New String("0", 10)) & vbCr & shA002.ToString(New String("0", 5)) & vbCr & intA003.ToString(New String("0", 10))
                            ' Sequence numbers are tried 0, 1, 2 and onward, and the scan stops at
                            ' the first missing key, so a gap in the numbering hides every later
                            ' row. Rows without A001_Key1, or with a matching key but no A011, are
                            ' passed over.
                            Do Until vmTyousyo._dicIndex_T041_L001_L002_I000_L004.ContainsKey(strKey) = False
                                Dim recT041 As DataSet_Sekkeisyo.T041Row = vmTyousyo._dsSekkeisyo.T041(vmTyousyo._dicIndex_T041_L001_L002_I000_L004(strKey))
                                If Not recT041.IsA001_Key1Null Then
                                    If recT041.A001_Key1 = strA000 Then
                                        If Not recT041.IsA011_データ1Null Then
                                            strA001 = recT041.A011_データ1
                                            blnData = True
                                            ' The first matching row wins, and its data replaces
                                            ' the caller's code.
                                            Exit Do
                                        End If
                                    End If
                                End If
                                intA003 += 1
                                strKey = intL001.ToString(New String("0", 10)) & vbCr & intA001.ToString(New String("0", 10)) & vbCr & shA002.ToString(New String("0", 5)) & vbCr & intA003.ToString(New String("0", 10))
                            Loop
                        End If
                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 有効な単価名称を取得する
    ''' </summary>
    ''' <param name="strA001">   単価名称</param>
    ''' <param name="intSenyou_Hyoujyun_User">専用標準ユーザー区分(0:専用,1:標準,2:ユーザー)</param>
    ''' <param name="intData_Senyou_Index">専用データインデクス</param>
    ''' <param name="intData_Hyoujyun_Index">標準データインデクス</param>
    ''' <param name="intData_User_Index">ユーザーデータインデクス</param>
    ''' <param name="blnData">取得データの有無</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Public Function Get_SonryouTanka_Meisyou(ByVal intL000 As Integer, ByVal intL001 As Integer, ByVal strA001 As String, ByVal dtmNendo As Date, _
                                             ByRef intSenyou_Hyoujyun_User As Integer, ByRef intData_Senyou_Index As Integer, ByRef intData_Hyoujyun_Index As Integer, _
                                             ByRef intData_User_Index As Integer, ByRef blnData As Boolean) As Boolean
        ' Sources are tried in order. First comes the design document's own T024 (only when a
        ' dataset number is set), then the standard T124 revisions, then the user T224 revisions;
        ' a user revision valid on dtmNendo overrides a standard one. Revisions are cached per
        ' base ID and loaded from the database on first use. True only means no exception
        ' occurred, and blnData tells whether a name was found.
        Try
            Dim dtmD000 As Date
            Dim dtmD001 As Date
            Dim strA002 As String
            Dim strA003 As String
            Dim strA004 As String

            strA002 = ""
            strA003 = ""
            strA004 = ""
            ' All outputs are reset first, so an index of -1 means that source was not chosen.
            intSenyou_Hyoujyun_User = -1
            intData_Senyou_Index = -1
            intData_Hyoujyun_Index = -1
            intData_User_Index = -1
            blnData = False

            '   調書ページデータソース確定
            If _intDataSet_Sekkeisyo_No <> 0 Then
                ' Dedicated rows are indexed by their A000 code. A hit here skips both the
                ' standard and the user searches.
                Dim vmTyousyo As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
                If vmTyousyo._dicIndex_T024_A000.ContainsKey(strA001) Then
                    intSenyou_Hyoujyun_User = 0
                    intData_Senyou_Index = vmTyousyo._dicIndex_T024_A000(strA001)
                    blnData = True
                End If
            End If

            '   標準がある場合
            If blnData = False Then
                '   辞書に存在しない場合
                If _dicA000_T124_A004_D000_D001.ContainsKey(strA001) = False Then
                    '   取得
                    Call Get_SonryouTanka_Meisyou_Hyoujyun(strA001)
                End If

                ' The standard revisions for strA001 are loaded just above if not yet cached. That
                ' load's result is ignored, so a failed load simply leaves no cache entry and no
                ' standard match.
                strA002 = ""
                If _dicA000_T124_A004_D000_D001.ContainsKey(strA001) Then
                    Dim dicA004_D000_D001 As System.Collections.Generic.Dictionary(Of String, String) = CType(_dicA000_T124_A004_D000_D001(strA001), System.Collections.Generic.Dictionary(Of String, String))
                    ' Each key is the start and end date in "yyyy/MM/dd" form joined by a carriage
                    ' return, mapped to the revision's A000. A revision counts when its start is
                    ' on or before dtmNendo and its end on or after it. The loop does not stop at
                    ' a match, so if several ranges enclose the date, the last one enumerated is
                    ' kept.
                    For Each key As String In dicA004_D000_D001.Keys
                        Dim strKey() As String = key.Split(vbCr)

                        '   運用開始年月、有効年月を取得
                        If Date.TryParse(strKey(0), dtmD000) AndAlso _
                            Date.TryParse(strKey(1), dtmD001) AndAlso _
                            ((dtmD000 <= dtmNendo) And _
                            (dtmD001 >= dtmNendo)) Then
                            strA002 = dicA004_D000_D001(key)
                            ' strA002 keeps the matched ID even when the ID is missing from the
                            ' index. The user counterpart search below then runs on that ID, while
                            ' the kind and index are set only for an indexed ID.
                            If _dicIndex_T124_A000.ContainsKey(strA002) Then
                                intSenyou_Hyoujyun_User = 1
                                intData_Hyoujyun_Index = _dicIndex_T124_A000(strA002)
                                blnData = True
                            End If
                        End If
                    Next
                End If

                '   標準に単価名称がある場合
                If Not String.IsNullOrEmpty(strA002) Then
                    If _dicIndex_T224_A000.ContainsKey(strA002) Then
                        '   単価名称の標準標準改を取得
                        intData_User_Index = _dicIndex_T224_A000(strA002)
                    Else
                        ' Comparing the row count before and after the fill by ID shows whether
                        ' exactly one row was added. With zero or several new rows, nothing
                        ' further is done.
                        Dim intCnt As Integer = _dsUser.T224.Count
                        '   取得
                        If _dmUser.T224_FillBy_L000_A000(_dsUser, 0, strA002, False) Then
                            ' The new row's A004 is the base ID. All user revisions for that base
                            ' ID are then loaded and cached under it, the same way
                            ' Get_SonryouTanka_Meisyou_User does.
                            If intCnt = _dsUser.T224.Count - 1 Then
                                '   ユーザーのみ
                                '   単価名称の標準標準改を取得
                                strA003 = _dsUser.T224(intCnt).A004_損料単価標準ID
                                '   標準を取得
                                If _dmUser.T224_FillBy_L000_A004(_dsUser, 0, strA003, False) Then
                                    '   標準改を取得する
                                    Dim dicNew As New System.Collections.Generic.Dictionary(Of String, String)
                                    ' Indexing resumes at the dictionary's count, which assumes
                                    ' every earlier row of T224 is already registered at its
                                    ' position. A key that is already present makes Add throw,
                                    ' which ends the whole lookup with False.
                                    Dim intCnt2 As Integer = _dicIndex_T224_A000.Count
                                    For intCnt = intCnt2 To _dsUser.T224.Count - 1
                                        '   IDを作成
                                        strA004 = _dsUser.T224(intCnt).A000_損料単価カウントID
                                        '   辞書登録
                                        _dicIndex_T224_A000.Add(strA004, intCnt)

                                        '   運用開始年月
                                        dtmD000 = _dsUser.T224(intCnt).D000_運用開始年月
                                        '   有効終了年月
                                        dtmD001 = _dsUser.T224(intCnt).D001_有効終了年月
                                        ' Two revisions with identical start and end dates would
                                        ' produce the same key here, and Add would throw.
                                        dicNew.Add(dtmD000.ToString("yyyy/MM/dd") & vbCr & dtmD001.ToString("yyyy/MM/dd"), strA004)

                                        '   一致するかをチェック
                                        If strA004 = strA002 Then
                                            intData_User_Index = intCnt
                                        End If
                                    Next
                                    _dicA000_T224_A004_D000_D001.Add(strA003, dicNew)
                                End If
                            End If
                        End If
                    End If
                End If

                '   ユーザーがある場合
                If _dicA000_T224_A004_D000_D001.ContainsKey(strA001) = False Then
                    ' The user search runs even after a standard match, keyed by the same strA001,
                    ' so a user revision valid on the date replaces the standard choice.
                    Call Get_SonryouTanka_Meisyou_User(strA001)
                End If

                ' Cleared so that the standard back-fill below acts only on a user match.
                strA002 = ""
                If _dicA000_T224_A004_D000_D001.ContainsKey(strA001) Then
                    Dim dicA004_D000_D001 As System.Collections.Generic.Dictionary(Of String, String) = CType(_dicA000_T224_A004_D000_D001(strA001), System.Collections.Generic.Dictionary(Of String, String))
                    For Each key As String In dicA004_D000_D001.Keys
                        Dim strKey() As String = key.Split(vbCr)

                        '   運用開始年月、有効年月を取得
                        If Date.TryParse(strKey(0), dtmD000) AndAlso _
                            Date.TryParse(strKey(1), dtmD001) AndAlso _
                            ((dtmD000 <= dtmNendo) And _
                            (dtmD001 >= dtmNendo)) Then
                            ' A user match sets the kind to 2 and replaces any standard choice
                            ' made above. As in the standard loop, the last enclosing range
                            ' enumerated wins.
                            strA002 = dicA004_D000_D001(key)
                            If _dicIndex_T224_A000.ContainsKey(strA002) Then
                                intSenyou_Hyoujyun_User = 2
                                intData_User_Index = _dicIndex_T224_A000(strA002)
                                blnData = True
                            End If
                        End If
                    Next
                End If

                '   標準がある場合
                If Not String.IsNullOrEmpty(strA002) Then
                    ' A standard row with the same ID is looked for only when the second character
                    ' of the user ID is "0". An ID of one character makes Substring throw, and the
                    ' method then returns False.
                    If strA002.Substring(1, 1) = "0" Then
                        If _dicIndex_T124_A000.ContainsKey(strA002) Then
                            '   単価名称の標準標準改を取得
                            intData_Hyoujyun_Index = _dicIndex_T124_A000(strA002)
                        Else
                            ' Mirror of the user back-fill above. It sets intData_Hyoujyun_Index
                            ' for the user ID while the source kind stays 2.
                            Dim intCnt As Integer = _dsHyoujyun.T124.Count
                            '   取得
                            If _dmHyoujyun.T124_FillBy_L000_A000(_dsHyoujyun, 0, strA002, False) Then
                                If intCnt = _dsHyoujyun.T124.Count - 1 Then
                                    '   標準のみ
                                    '   標準を取得
                                    strA003 = _dsHyoujyun.T124(intCnt).A004_損料単価標準ID
                                    If _dmHyoujyun.T124_FillBy_L000_A004(_dsHyoujyun, 0, strA003, False) Then
                                        '   標準改を取得する
                                        Dim dicNew As New System.Collections.Generic.Dictionary(Of String, String)
                                        Dim intCnt2 As Integer = _dicIndex_T124_A000.Count
                                        ' Rows appended by the two fills are registered starting
                                        ' at the standard index's count, under the same assumption
                                        ' that all earlier rows are indexed.
                                        For intCnt = intCnt2 To _dsHyoujyun.T124.Count - 1
                                            '   IDを作成
                                            strA004 = _dsHyoujyun.T124(intCnt).A000_損料単価カウントID
                                            '   辞書登録
                                            _dicIndex_T124_A000.Add(strA004, intCnt)
                                            '   運用開始年月
                                            dtmD000 = _dsHyoujyun.T124(intCnt).D000_運用開始年月
                                            '   有効終了年月
                                            dtmD001 = _dsHyoujyun.T124(intCnt).D001_有効終了年月
                                            dicNew.Add(dtmD000.ToString("yyyy/MM/dd") & vbCr & dtmD001.ToString("yyyy/MM/dd"), strA004)
                                            '   一致するかをチェック
                                            If strA004 = strA002 Then
                                                intData_Hyoujyun_Index = intCnt
                                            End If
                                        Next
                                        ' The new range dictionary is cached under the base ID
                                        ' read from the row, not under strA001.
                                        _dicA000_T124_A004_D000_D001.Add(strA003, dicNew)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Reached whether or not any name was found; blnData carries that answer.
            Return True

        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 標準名称を取得する
    ''' </summary>
    ''' <param name="strA001">   単価名称</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Public Function Get_SonryouTanka_Meisyou_Hyoujyun(ByVal strA001 As String) As Boolean
        ' Loads the T124 rows whose A004 equals strA001 into the shared standard dataset, passing
        ' 0 as the first key. Each newly appended row is registered in the index by its A000, and
        ' a range-to-ID dictionary is cached under strA001. A fill that returns False leaves the
        ' cache without an entry for strA001.
        Try
            '   データベースに存在する場合
            Dim dtmD000 As Date
            Dim dtmD001 As Date
            Dim strA002 As String

            strA002 = ""
            '   取得
            If _dmHyoujyun.T124_FillBy_L000_A004(_dsHyoujyun, 0, strA001, False) Then
                '   標準改版を取得する
                Dim dicNew As New System.Collections.Generic.Dictionary(Of String, String)
                ' New rows are taken to sit after those already indexed. For example, with 40
                ' indexed entries and a table grown to 43 rows, rows 40 to 42 are registered.
                Dim intCnt2 As Integer = _dicIndex_T124_A000.Count
                For intCnt As Integer = intCnt2 To _dsHyoujyun.T124.Count - 1
                    '   IDを作成
                    strA002 = _dsHyoujyun.T124(intCnt).A000_損料単価カウントID
                    '   辞書登録
                    _dicIndex_T124_A000.Add(strA002, intCnt)

                    '   運用開始年月
                    dtmD000 = _dsHyoujyun.T124(intCnt).D000_運用開始年月
                    '   有効終了年月
                    dtmD001 = _dsHyoujyun.T124(intCnt).D001_有効終了年月
                    ' The key is the start and end date formatted "yyyy/MM/dd" and joined by vbCr.
                    ' Identical ranges collide and make Add throw.
                    dicNew.Add(dtmD000.ToString("yyyy/MM/dd") & vbCr & dtmD001.ToString("yyyy/MM/dd"), strA002)
                Next
                ' Add throws if strA001 is already cached, which is why Get_SonryouTanka_Meisyou
                ' checks the cache before calling.
                _dicA000_T124_A004_D000_D001.Add(strA001, dicNew)
            End If

            Return True

        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ユーザー名称を取得する
    ''' </summary>
    ''' <param name="strA001">   単価名称</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Public Function Get_SonryouTanka_Meisyou_User(ByVal strA001 As String) As Boolean
        ' Same procedure as Get_SonryouTanka_Meisyou_Hyoujyun, applied to T224 in the user
        ' dataset, the user index dictionary and the user range cache.
        Try
            Dim dtmD000 As Date
            Dim dtmD001 As Date
            Dim strA002 As String

            strA002 = ""
            '   取得
            If _dmUser.T224_FillBy_L000_A004(_dsUser, 0, strA001, False) Then
                '   ユーザー改版を取得する
                Dim dicNew As New System.Collections.Generic.Dictionary(Of String, String)
                ' Indexing starts at the user index's count, assuming every earlier T224 row is
                ' already registered.
                Dim intCnt2 As Integer = _dicIndex_T224_A000.Count
                For intCnt As Integer = intCnt2 To _dsUser.T224.Count - 1
                    '   IDを作成
                    strA002 = _dsUser.T224(intCnt).A000_損料単価カウントID
                    '   辞書登録
                    _dicIndex_T224_A000.Add(strA002, intCnt)

                    '   運用開始年月
                    dtmD000 = _dsUser.T224(intCnt).D000_運用開始年月
                    '   有効終了年月
                    dtmD001 = _dsUser.T224(intCnt).D001_有効終了年月
                    dicNew.Add(dtmD000.ToString("yyyy/MM/dd") & vbCr & dtmD001.ToString("yyyy/MM/dd"), strA002)
                Next
                ' Add throws if strA001 is already cached; the caller checks the cache first.
                _dicA000_T224_A004_D000_D001.Add(strA001, dicNew)
            End If

            Return True

        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 設計書へセット
    ''' </summary>
    ''' <param name="recT040"></param>
    ''' <param name="recT024"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Set_SonryouTanka_Meisyou_Senyou(ByRef recT040 As DataSet_Sekkeisyo.T040Row, recT024 As DataSet_Sekkeisyo.T024Row) As Boolean
        ' Copies one dedicated name row into the detail row field by field; a null source field
        ' leaves the detail field unchanged. Fixed markers are written regardless of the source:
        ' A003 the letter "O", A006 "H" and A007 "Z". The name and specification are not copied to
        ' their own columns but packed into M032 as parameters.
        Try
            Dim ssSD As New ObraNex.DalviLin
            ' The table instance is created only so that column names can be read for the
            ' parameter keys.
            Dim t040 As New DataSet_Sekkeisyo.T040DataTable()
            Dim strM032_M_予備1 As String

            recT040.A003_ユーザー_標準ユーザー = "O"
            If Not recT024.IsA004_損料単価標準IDNull Then
                recT040.A004_ユーザーID = recT024.A004_損料単価標準ID
            End If
            recT040.A006_区分 = "H"
            recT040.A007_標準ユーザー = "Z"
            If Not recT024.IsA010_カナ名Null Then
                recT040.A010_カナ名 = recT024.A010_カナ名
            End If
            If Not recT024.IsA011_名称Null Then
                ' The key is the first four characters of the column name, "A011" for A011_名称, so
                ' PrmSet receives "A011=" followed by the name. The specification is added the
                ' same way under "A012".
                strM032_M_予備1 = ssSD.PrmSet(strM032_M_予備1, t040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT024.A011_名称)
            End If
            If Not recT024.IsA012_規格Null Then
                strM032_M_予備1 = ssSD.PrmSet(strM032_M_予備1, t040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT024.A012_規格)
            End If
            ' If neither the name nor the specification is present, strM032_M_予備1 is still Nothing
            ' when it is assigned.
            recT040.M032_M_予備1 = strM032_M_予備1
            If Not recT024.IsA013_備考Null Then
                recT040.A013_備考 = recT024.A013_備考
            End If
            If Not recT024.IsA014_単位Null Then
                recT040.A014_単位 = recT024.A014_単位
            End If
            If Not recT024.IsA015_キーワードNull Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT024.A015_キーワード
            End If
            If Not recT024.IsD010_更新日Null Then
                recT040.D010_更新日 = recT024.D010_更新日
            End If
            If Not recT024.IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null Then
                recT040.I020_集計区分_材料費_労務費_経費_損料_市場単価 = recT024.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End If
            If Not recT024.IsI011_特殊製品_0_標準_1_特殊製品Null Then
                recT040.I021_特殊製品_標準_特殊製品 = recT024.I011_特殊製品_0_標準_1_特殊製品
            End If
            If Not recT024.IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull Then
                recT040.I022_一覧優先_設定しない_する_一覧で上にくるかどうか = recT024.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End If
            If Not recT024.IsI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null Then
                recT040.I023_単価区分_基礎価格区分 = recT024.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音
            End If
            If Not recT024.IsI014_共通仮設費_0_設定する_1_しないNull Then
                recT040.I024_共通仮設費_設定する_しない = recT024.I014_共通仮設費_0_設定する_1_しない
            End If
            If Not recT024.IsI015_現場管理費_0_設定する_1_しないNull Then
                recT040.I025_現場管理費_設定する_しない = recT024.I015_現場管理費_0_設定する_1_しない
            End If
            If Not recT024.IsI016_一般管理費_0_設定する_1_しないNull Then
                recT040.I026_一般管理費_設定する_しない = recT024.I016_一般管理費_0_設定する_1_しない
            End If
            If Not recT024.IsI022_諸経費_0_設定する_1_しないNull Then
                recT040.I053_諸経費_設定する_しない = recT024.I022_諸経費_0_設定する_1_しない
            End If
            If Not recT024.IsI017_計算式区分_0_999_標準_機械運転計算式分類Null Then
                ' I017 of the name row becomes I027 of the detail, which AddNew_SonryouTanka then
                ' passes to the formula lookup.
                recT040.I027_燃料区分_計算式区分 = recT024.I017_計算式区分_0_999_標準_機械運転計算式分類
            End If
            If Not recT024.IsI018_歩掛集計分類_0_9_分類Null Then
                recT040.I028_歩掛集計分類 = recT024.I018_歩掛集計分類_0_9_分類
            End If

            If Not recT024.IsC010_労務歩掛_集計区分eq市場単価のときのみNull Then
                recT040.C040_労務歩掛_集計区分eq市場単価のときのみ = recT024.C010_労務歩掛_集計区分eq市場単価のときのみ
            End If
            ' The source's I020 and I023 go to the detail's I045 and I046 columns.
            If Not recT024.IsI020_予備Null Then
                recT040.I045_処分費_0_設定しない_1_設定する = recT024.I020_予備
            End If
            If Not recT024.IsI023_予備Null Then
                recT040.I046_スクラップ費_0_設定しない_1_設定する = recT024.I023_予備
            End If
            ' The single I021 value fills both I050 and, just below, I051.
            If Not recT024.IsI021_率掛処理_0_対象にする_1_対象にしないNull Then
                recT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = recT024.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            If Not recT024.IsI021_率掛処理_0_対象にする_1_対象にしないNull Then
                recT040.I051_率掛処理_明細の設定_対象にする_対象にしない = recT024.I021_率掛処理_0_対象にする_1_対象にしない
            End If


            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 設計書へセット
    ''' </summary>
    ''' <param name="recT040"></param>
    ''' <param name="recT124"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Set_SonryouTanka_Meisyou_Hyoujyun(ByRef recT040 As DataSet_Sekkeisyo.T040Row, recT124 As DataSet_Hyoujyun.T124Row) As Boolean
        ' Performs the same copy as Set_SonryouTanka_Meisyou_Senyou, but from a standard T124 row,
        ' with A003 and A007 both the digit "0". The source columns for I045 and I046 are
        ' I020_I_予備1 and I023_I_予備2.
        Try
            Dim ssSD As New ObraNex.DalviLin
            Dim t040 As New DataSet_Sekkeisyo.T040DataTable()
            Dim strM032_M_予備1 As String

            recT040.A003_ユーザー_標準ユーザー = "0"
            If Not recT124.IsA004_損料単価標準IDNull Then
                recT040.A004_ユーザーID = recT124.A004_損料単価標準ID
            End If
            recT040.A006_区分 = "H"
            recT040.A007_標準ユーザー = "0"
            If Not recT124.IsA010_カナ名Null Then
                recT040.A010_カナ名 = recT124.A010_カナ名
            End If
            If Not recT124.IsA011_名称Null Then
                strM032_M_予備1 = ssSD.PrmSet(strM032_M_予備1, t040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT124.A011_名称)
            End If
            If Not recT124.IsA012_規格Null Then
                strM032_M_予備1 = ssSD.PrmSet(strM032_M_予備1, t040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT124.A012_規格)
            End If
            recT040.M032_M_予備1 = strM032_M_予備1
            If Not recT124.IsA013_備考Null Then
                recT040.A013_備考 = recT124.A013_備考
            End If
            If Not recT124.IsA014_単位Null Then
                recT040.A014_単位 = recT124.A014_単位
            End If
            If Not recT124.IsA015_キーワードNull Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT124.A015_キーワード
            End If
            If Not recT124.IsD010_更新日Null Then
                recT040.D010_更新日 = recT124.D010_更新日
            End If

            If Not recT124.IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null Then
                recT040.I020_集計区分_材料費_労務費_経費_損料_市場単価 = recT124.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End If
            If Not recT124.IsI011_特殊製品_0_標準_1_特殊製品Null Then
                recT040.I021_特殊製品_標準_特殊製品 = recT124.I011_特殊製品_0_標準_1_特殊製品
            End If
            If Not recT124.IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull Then
                recT040.I022_一覧優先_設定しない_する_一覧で上にくるかどうか = recT124.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End If
            If Not recT124.IsI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null Then
                recT040.I023_単価区分_基礎価格区分 = recT124.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音
            End If
            If Not recT124.IsI014_共通仮設費_0_設定する_1_しないNull Then
                recT040.I024_共通仮設費_設定する_しない = recT124.I014_共通仮設費_0_設定する_1_しない
            End If
            If Not recT124.IsI015_現場管理費_0_設定する_1_しないNull Then
                recT040.I025_現場管理費_設定する_しない = recT124.I015_現場管理費_0_設定する_1_しない
            End If
            If Not recT124.IsI016_一般管理費_0_設定する_1_しないNull Then
                recT040.I026_一般管理費_設定する_しない = recT124.I016_一般管理費_0_設定する_1_しない
            End If
            If Not recT124.IsI022_諸経費_0_設定する_1_しないNull Then
                recT040.I053_諸経費_設定する_しない = recT124.I022_諸経費_0_設定する_1_しない
            End If
            If Not recT124.IsI017_計算式区分_0_999_標準_機械運転計算式分類Null Then
                recT040.I027_燃料区分_計算式区分 = recT124.I017_計算式区分_0_999_標準_機械運転計算式分類
            End If
            If Not recT124.IsI018_歩掛集計分類_0_9_分類Null Then
                recT040.I028_歩掛集計分類 = recT124.I018_歩掛集計分類_0_9_分類
            End If
            If Not recT124.IsC010_労務歩掛_集計区分eq市場単価のときのみNull Then
                recT040.C040_労務歩掛_集計区分eq市場単価のときのみ = recT124.C010_労務歩掛_集計区分eq市場単価のときのみ
            End If
            If Not recT124.IsI020_I_予備1Null Then
                recT040.I045_処分費_0_設定しない_1_設定する = recT124.I020_I_予備1
            End If
            If Not recT124.IsI023_I_予備2Null Then
                recT040.I046_スクラップ費_0_設定しない_1_設定する = recT124.I023_I_予備2
            End If

            If Not recT124.IsI021_率掛処理_0_対象にする_1_対象にしないNull Then
                recT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = recT124.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            If Not recT124.IsI021_率掛処理_0_対象にする_1_対象にしないNull Then
                recT040.I051_率掛処理_明細の設定_対象にする_対象にしない = recT124.I021_率掛処理_0_対象にする_1_対象にしない
            End If

            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 設計書へセット
    ''' </summary>
    ''' <param name="recT040"></param>
    ''' <param name="recT224"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Set_SonryouTanka_Meisyou_User(ByRef recT040 As DataSet_Sekkeisyo.T040Row, recT224 As DataSet_User.T224Row) As Boolean
        ' Performs the same copy from a user T224 row, with A003 and A007 both "Z". The source
        ' columns for I045 and I046 are I020_I_予備1 and I023_I_予備.
        Try
            Dim ssSD As New ObraNex.DalviLin
            Dim t040 As New DataSet_Sekkeisyo.T040DataTable()
            Dim strM032_M_予備1 As String

            recT040.A003_ユーザー_標準ユーザー = "Z"
            If Not recT224.IsA004_損料単価標準IDNull Then
                recT040.A004_ユーザーID = recT224.A004_損料単価標準ID
            End If
            recT040.A006_区分 = "H"
            recT040.A007_標準ユーザー = "Z"
            If Not recT224.IsA010_カナ名Null Then
                recT040.A010_カナ名 = recT224.A010_カナ名
            End If
            If Not recT224.IsA011_名称Null Then
                strM032_M_予備1 = ssSD.PrmSet(strM032_M_予備1, t040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT224.A011_名称)
            End If
            If Not recT224.IsA012_規格Null Then
                strM032_M_予備1 = ssSD.PrmSet(strM032_M_予備1, t040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT224.A012_規格)
            End If
            recT040.M032_M_予備1 = strM032_M_予備1
            If Not recT224.IsA013_備考Null Then
                recT040.A013_備考 = recT224.A013_備考
            End If
            If Not recT224.IsA014_単位Null Then
                recT040.A014_単位 = recT224.A014_単位
            End If
            If Not recT224.IsA015_キーワードNull Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT224.A015_キーワード
            End If
            If Not recT224.IsD010_更新日Null Then
                recT040.D010_更新日 = recT224.D010_更新日
            End If

            If Not recT224.IsI010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価Null Then
                recT040.I020_集計区分_材料費_労務費_経費_損料_市場単価 = recT224.I010_集計区分_0_材料費_1_労務費_2_経費_3_損料_4_市場単価
            End If
            If Not recT224.IsI011_特殊製品_0_標準_1_特殊製品Null Then
                recT040.I021_特殊製品_標準_特殊製品 = recT224.I011_特殊製品_0_標準_1_特殊製品
            End If
            If Not recT224.IsI012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうかNull Then
                recT040.I022_一覧優先_設定しない_する_一覧で上にくるかどうか = recT224.I012_一覧優先_0_設定しない_1_する_一覧で上にくるかどうか
            End If
            If Not recT224.IsI013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音Null Then
                recT040.I023_単価区分_基礎価格区分 = recT224.I013_基礎価格区分_0_基礎価格_1_排ガス_2_低騒音_3_超低騒音_4_排ガスPlus低騒音_5_排ガスPlus超低騒音
            End If
            If Not recT224.IsI014_共通仮設費_0_設定する_1_しないNull Then
                recT040.I024_共通仮設費_設定する_しない = recT224.I014_共通仮設費_0_設定する_1_しない
            End If
            If Not recT224.IsI015_現場管理費_0_設定する_1_しないNull Then
                recT040.I025_現場管理費_設定する_しない = recT224.I015_現場管理費_0_設定する_1_しない
            End If
            If Not recT224.IsI016_一般管理費_0_設定する_1_しないNull Then
                recT040.I026_一般管理費_設定する_しない = recT224.I016_一般管理費_0_設定する_1_しない
            End If
            If Not recT224.IsI022_諸経費_0_設定する_1_しないNull Then
                recT040.I053_諸経費_設定する_しない = recT224.I022_諸経費_0_設定する_1_しない
            End If
            If Not recT224.IsI017_計算式区分_0_999_標準_機械運転計算式分類Null Then
                recT040.I027_燃料区分_計算式区分 = recT224.I017_計算式区分_0_999_標準_機械運転計算式分類
            End If
            If Not recT224.IsI018_歩掛集計分類_0_9_分類Null Then
                recT040.I028_歩掛集計分類 = recT224.I018_歩掛集計分類_0_9_分類
            End If
            If Not recT224.IsC010_労務歩掛_集計区分eq市場単価のときのみNull Then
                recT040.C040_労務歩掛_集計区分eq市場単価のときのみ = recT224.C010_労務歩掛_集計区分eq市場単価のときのみ
            End If
            If Not recT224.IsI020_I_予備1Null Then
                recT040.I045_処分費_0_設定しない_1_設定する = recT224.I020_I_予備1
            End If
            If Not recT224.IsI023_I_予備Null Then
                recT040.I046_スクラップ費_0_設定しない_1_設定する = recT224.I023_I_予備
            End If
            If Not recT224.IsI021_率掛処理_0_対象にする_1_対象にしないNull Then
                recT040.I050_率掛処理_0_設定しない_1_対象にする_2_対象にしない = recT224.I021_率掛処理_0_対象にする_1_対象にしない
            End If
            If Not recT224.IsI021_率掛処理_0_対象にする_1_対象にしないNull Then
                recT040.I051_率掛処理_明細の設定_対象にする_対象にしない = recT224.I021_率掛処理_0_対象にする_1_対象にしない
            End If

            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

#End Region

#Region "単価選択表示用"
    ''' <summary>
    ''' 有効な単価を取得する
    ''' </summary>
    ''' <param name="intYuusenjyun_No">有効優先順ナンバー</param>
    ''' <param name="intSenyou_Hyoujyun_User">専用標準ユーザー区分(0:専用,1:標準,2:ユーザー)</param>
    ''' <param name="intDataSet_No">データセットNo</param>
    ''' <param name="intData_Index">データインデックス</param>
    ''' <param name="blnData">取得データの有無</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Public Function Get_SonryouTanka_Tanka(intL000 As Integer, ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal strA001 As String, _
                                           ByRef intYuusenjyun_No As Integer, ByRef intSenyou_Hyoujyun_User As Integer, ByRef intDataSet_No As Integer, _
                                           ByRef intData_Index As Integer, ByRef blnData As Boolean) As Boolean

        ' Tries the design document's own T020 by code first, reporting kind 0 and data set 0.
        ' Only when that finds nothing does it fall back to the ranked priority search.
        Try

            ' Only blnData is reset here; the kind, data set number and index keep the caller's
            ' values until a source sets them.
            blnData = False
            If _intDataSet_Sekkeisyo_No <> 0 Then
                '   調書ページデータソース確定
                Dim vmTyousyo As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
                ' This dedicated lookup is skipped when the instance has no dataset number, such
                ' as one built by the parameterless constructor.
                If vmTyousyo._dicIndex_T020_A000.ContainsKey(strA001) = True Then
                    intSenyou_Hyoujyun_User = 0
                    intDataSet_No = 0
                    intData_Index = vmTyousyo._dicIndex_T020_A000(strA001)
                    blnData = True
                End If
            End If
            '   専用が見つからなかった場合
            If blnData = False Then
                '   設計書単価優先順に従って取得する
                If Get_SonryouTanka_Tanka_Yuusenjyun(intL000, intL001, intL002, strA001, intYuusenjyun_No, intSenyou_Hyoujyun_User, _
                                                     intDataSet_No, intData_Index, blnData) Then
                Else
                    '   エラー
                    Throw New System.ApplicationException("設計書単価優先順を取得できませんでした。")
                End If
            End If

            Return True

        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 有効な単価を優先順に従って取得する
    ''' </summary>
    ''' <param name="intYuusenjyun_No">有効優先順ナンバー</param>
    ''' <param name="intHyoujyun_User">標準ユーザー区分(1:標準,2:ユーザー)</param>
    ''' <param name="intDataSet_No">データセットNo</param>
    ''' <param name="intData_Index">データインデックス</param>
    ''' <param name="blnData">取得データの有無</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Private Function Get_SonryouTanka_Tanka_Yuusenjyun(intL000 As Integer, ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal strA001 As String, _
                                                       ByRef intYuusenjyun_No As Integer, ByRef intHyoujyun_User As Integer, ByRef intDataSet_No As Integer, _
                                                        ByRef intData_Index As Integer, ByRef blnData As Boolean) As Boolean
        Dim intA000 As Integer
        ' Walks the design document's price priority list, whose ranks 1 to 10 are stored under
        ' keys of intL001, a carriage return and a two-digit rank. It first tries one rank chosen
        ' by the item's M150 override property. For each rank present it resolves the data set and
        ' its kind, asks ViewModel_Tanka for the price row, and accepts the row only if it carries
        ' a price value.
        Try
            '   設計書単価有効優先順
            Dim vmTanka As New ViewModel_Tanka()
            ' Requires the per-dataset priority dictionary in the application properties; if it is
            ' absent, the first access to it throws and the search returns False.
            Dim dicSekkeisyo_Yuusenjyun_DataSet As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_sekkeisyo_sonryoutanka_yuusenjun_dataset" & _intDataSet_Sekkeisyo_No.ToString), System.Collections.Generic.Dictionary(Of String, Integer))
            Dim strKey As String
            Dim dicSekkeisyo_Yuusenjyun_TankaName As System.Collections.Generic.Dictionary(Of String, Integer)
            Dim lstTankaName As System.Collections.Generic.List(Of Row_TankaName)
            Dim rowT040 As DataSet_Sekkeisyo.T040DataTable
            Dim strM150_損料単価優先順 As String

            '   優先順有効な名称が設定されている場合
            If intL002 <> -1 Then
                '   設計書調書から優先順情報を取得する
                Dim vmCyo As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
                ' An intL002 of -1 skips the override. The parent property key is the first four
                ' characters of the M150 column name, "M150".
                rowT040 = New DataSet_Sekkeisyo.T040DataTable()

                strM150_損料単価優先順 = Nothing
                If vmCyo.Parent_Property_Get_Value(intL001, intL002, intL002, rowT040.M150_最優先損料単価Column.ColumnName.Substring(0, 4), strM150_損料単価優先順) Then
                    If Not String.IsNullOrEmpty(strM150_損料単価優先順) Then
                        If strM150_損料単価優先順 <> "" AndAlso strM150_損料単価優先順 <> "_" Then
                            '   物価情報の設計書データセットNoを取得する
                            If vmTanka.Get_DataSet_Yuusenjyun_Tanka(strM150_損料単価優先順, intDataSet_No, blnData) Then
                                '   取得できている場合
                                If blnData Then
                                    '   優先順番を取得する
                                    For Each key As String In dicSekkeisyo_Yuusenjyun_DataSet.Keys
                                        '   設計書
                                        If dicSekkeisyo_Yuusenjyun_DataSet(key) = intDataSet_No Then
                                            ' The rank is the part after the carriage return; for
                                            ' example, key "12" & vbCr & "03" yields 3. The first
                                            ' entry in enumeration order whose data set number
                                            ' matches wins, and its intL001 part is not compared.
                                            ' A failed parse sets intA000 to 0.
                                            If Integer.TryParse(key.Split(vbCr)(1), intA000) = False Then
                                            End If
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Uses the same key as the data set dictionary, and its value is an index into
            ' lst_tankaname. Both key formats match the one written by
            ' Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub.
            dicSekkeisyo_Yuusenjyun_TankaName = TryCast(System.Windows.Application.Current.Properties("dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname" & _intDataSet_Sekkeisyo_No.ToString), System.Collections.Generic.Dictionary(Of String, Integer))
            lstTankaName = TryCast(System.Windows.Application.Current.Properties("lst_tankaname"), System.Collections.Generic.List(Of Row_TankaName))

            ' Pass 0 tries the override rank, then passes 1 to 10 try each rank in order. Without
            ' an override intA000 is 0, so the key ending in "00" is looked up first. An override
            ' rank that fails is tried again at its normal place.
            For cnt As Integer = 0 To 10
                If cnt = 0 Then
                    intYuusenjyun_No = intA000
                Else
                    intYuusenjyun_No = cnt
                End If
                '   データセットを取得する
                strKey = intL001.ToString & vbCr & intYuusenjyun_No.ToString("00")
                If dicSekkeisyo_Yuusenjyun_DataSet.ContainsKey(strKey) Then
                    intDataSet_No = dicSekkeisyo_Yuusenjyun_DataSet(strKey)
                    '   名称情報を取得する
                    If dicSekkeisyo_Yuusenjyun_TankaName.ContainsKey(strKey) Then
                        ' Characters 2 to 4 of the table name are compared with the same slice of
                        ' the standard and user table constants to set the kind to 1 or 2. If the
                        ' name entry is missing or matches neither constant, the kind from an
                        ' earlier rank or from the caller stays.
                        Dim intYuusenjyun_No2 As String = lstTankaName(dicSekkeisyo_Yuusenjyun_TankaName(strKey)).TableName.Substring(1, 3)
                        If intYuusenjyun_No2 = Global_Const.CT_HYOUJYUN_SONRYOUTANKA_TBL.TANKA_TABLE.Substring(1, 3) Then
                            intHyoujyun_User = 1
                        ElseIf intYuusenjyun_No2 = Global_Const.CT_USER_SONRYOUTANKA_TBL.TANKA_TABLE.Substring(1, 3) Then
                            intHyoujyun_User = 2
                        End If
                    End If

                    '   損料単価を取得する
                    If vmTanka.Get_Yuusenjyun_Tanka(intL000, intL001, "H", strA001, intHyoujyun_User, intDataSet_No, _
                                                        intData_Index, blnData) Then
                        '   取得できている場合
                        If blnData Then
                            ' A standard row counts only when at least one of C014 and C015 is
                            ' set, and a user row only when C010 is set. Otherwise blnData is
                            ' cleared and the next rank is tried. Any other kind accepts the row
                            ' as it is.
                            Select Case intHyoujyun_User
                                Case 1
                                    '   標準設計書
                                    Dim recT120 As DataSet_Hyoujyun_SonryouTanka.T120Row = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun_sonryoutanka" & intDataSet_No.ToString), DataSet_Hyoujyun_SonryouTanka).T120(intData_Index)
                                    If recT120.IsC014_運転1時間当たり換算値損料_13欄Null And recT120.IsC015_供用1日_当たり換算値損料_15欄Null Then
                                        blnData = False
                                    Else
                                        Return True
                                    End If
                                Case 2
                                    '   ユーザー設計書
                                    Dim rowT220 As DataSet_User_SonryouTanka.T220Row = TryCast(System.Windows.Application.Current.Properties("dataset_user_sonryoutanka" & intDataSet_No.ToString), DataSet_User_SonryouTanka).T220(intData_Index)
                                    If rowT220.IsC010_指定単価Null Then
                                        blnData = False
                                    Else
                                        Return True
                                    End If
                                Case Else
                                    Return True
                            End Select
                        End If
                    Else
                        '   エラー
                        Throw New System.ApplicationException("損料単価データセットを取得できませんでした。")
                    End If
                Else
                    '   該当なしは次の優先順へ
                End If
            Next
            ' Reached when no rank returned an accepted row.
            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 損料単価データセットNoを取得する
    ''' </summary>
    ''' <param name="intL001">調書名称優先順有効データのKey1:工種</param>
    ''' <param name="recT031">優先順設定データ</param>
    ''' <param name="dicSonryouTanka_Yuusenjyun_DataSet">優先順Noに一致する損料単価データセットNoのDictionary</param>
    ''' <param name="dicSonryouTanka_Yuusenjyun_TankaName">優先順Noに一致する単価名称IDのDictionary</param>
    ''' <param name="intError">エラーNo</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Public Function Add_SonryouTanka_DataSet_Yuusenjyun_Tanka(ByVal intL001 As Integer, ByVal recT031 As DataSet_Sekkeisyo.T031Row, _
                                    ByRef dicSonryouTanka_Yuusenjyun_DataSet As System.Collections.Generic.Dictionary(Of String, Integer), _
                                    ByRef dicSonryouTanka_Yuusenjyun_TankaName As System.Collections.Generic.Dictionary(Of String, Integer), _
                                     ByRef intError As Integer) As Boolean
        ' Registers up to ten ranks from the priority row recT031: each non-null column from M150
        ' to M159 goes to the Sub with ranks 1 to 10 in order. A failing rank is logged inside the
        ' Sub and the remaining ranks still run.
        Try

            If Not recT031.IsM150_損料単価01位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 1, recT031.M150_損料単価01位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM151_損料単価02位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 2, recT031.M151_損料単価02位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM152_損料単価03位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 3, recT031.M152_損料単価03位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM153_損料単価04位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 4, recT031.M153_損料単価04位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM154_損料単価05位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 5, recT031.M154_損料単価05位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM155_損料単価06位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 6, recT031.M155_損料単価06位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM156_損料単価07位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 7, recT031.M156_損料単価07位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM157_損料単価08位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 8, recT031.M157_損料単価08位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM158_損料単価09位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 9, recT031.M158_損料単価09位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            If Not recT031.IsM159_損料単価10位Null() Then
                If Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(intL001, 10, recT031.M159_損料単価10位, dicSonryouTanka_Yuusenjyun_DataSet, dicSonryouTanka_Yuusenjyun_TankaName, intError) Then
                Else
                End If
            End If
            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 損料単価データセットNoを取得して追加する
    ''' </summary>
    ''' <param name="intL001">調書名称優先順有効データのKey1:工種</param>
    ''' <param name="intYuusenjyun_No">優先順No</param>
    ''' <param name="strTanka">優先順に設定された単価</param>
    ''' <param name="dicSonryouTanka_Yuusenjyun_DataSet">優先順Noに一致する損料単価データセットNoのDictionary</param>
    ''' <param name="dicSonryouTanka_Yuusenjyun_TankaName">優先順Noに一致する単価名称IDのDictionary</param>
    ''' <param name="intError">エラーNo</param>
    ''' <returns>True:正常終了,False:エラー発生</returns>
    ''' <remarks></remarks>
    Public Function Add_SonryouTanka_DataSet_Yuusenjyun_TankaSub(ByVal intL001 As Integer, ByVal intYuusenjyun_No As Integer, ByVal strTanka As String, _
                                    ByRef dicSonryouTanka_Yuusenjyun_DataSet As System.Collections.Generic.Dictionary(Of String, Integer), _
                                    ByRef dicSonryouTanka_Yuusenjyun_TankaName As System.Collections.Generic.Dictionary(Of String, Integer), _
                                     ByRef intError As Integer) As Boolean
        Dim intDataSet_No As Integer
        Dim intTanka_Name_ID As Integer
        ' Asks ViewModel_Tanka for the data set number and name ID of strTanka and, when the
        ' number is positive, records both under intL001, vbCr and the two-digit rank; intL001 =
        ' 12 with rank 3 gives "12" & vbCr & "03". A number of 0 or less records nothing. A key
        ' already present makes Add throw, and if only the second Add throws, the first dictionary
        ' keeps its new entry.
        Try
            '   優先順情報を取得する
            Dim vmTanka As New ViewModel_Tanka()
            If vmTanka.Add_DataSet_Yuusenjyun_Tanka(strTanka, intDataSet_No, intTanka_Name_ID, intError) Then
                If intDataSet_No > 0 Then
                    ' This key format must match the one Get_SonryouTanka_Tanka_Yuusenjyun builds
                    ' when it searches the dictionaries.
                    dicSonryouTanka_Yuusenjyun_DataSet.Add(intL001.ToString & vbCr & intYuusenjyun_No.ToString("00"), intDataSet_No)
                    dicSonryouTanka_Yuusenjyun_TankaName.Add(intL001.ToString & vbCr & intYuusenjyun_No.ToString("00"), intTanka_Name_ID)
                End If
            Else
                '   エラー 
                Throw New System.ApplicationException("損料単価" & intYuusenjyun_No.ToString("00") & "データセットを取得できませんでした。")
            End If
            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' プロパティ情報を作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Set_SonryouTanka_Property(ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal intL004 As Integer) As Boolean
        ' For each of twelve correction labels, reads the matching property of the parent item
        ' intL004 and stores it as a labelled value for the new item intL002. If the parent has no
        ' value, or has "_", the label is deleted instead. The first four keys are T040
        ' column-name prefixes, for example "M033" from M033_労務費一括割増; the other eight are the
        ' fixed codes "5000" to "5007".
        Try
            '   1.  調書ページデータソース確定
            Dim vmTyousyo As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            Dim vmCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)

            '   3.  データテーブル名を設定						
            Dim t040 As New DataSet_Sekkeisyo.T040DataTable()

            ' Taken from the design document's own number rather than from a caller argument.
            Dim intL000 As Integer
            Dim strTarget As String

            '   4.  intL000
            intL000 = vmTyousyo._L000_設計No

            For ctr As Integer = 1 To 12
                Dim strKeyName As String = Nothing
                Select Case ctr
                    Case 1
                        strKeyName = t040.M033_労務費一括割増Column.ColumnName.Substring(0, 4)
                        strTarget = "労務費一括割増"
                    Case 2
                        strKeyName = t040.C030_労務補正_時間外Column.ColumnName.Substring(0, 4)
                        strTarget = "時間外時間"
                    Case 3
                        strKeyName = t040.C031_労務補正_深夜Column.ColumnName.Substring(0, 4)
                        strTarget = "深夜時間"
                    Case 4
                        strKeyName = t040.C032_労務補正_休日Column.ColumnName.Substring(0, 4)
                        strTarget = "休日時間"
                    Case 5
                        strKeyName = "5000"
                        strTarget = "稼動状態補正"
                    Case 6
                        strKeyName = "5001"
                        strTarget = "賃料地域補正"
                    Case 7
                        strKeyName = "5002"
                        strTarget = "長期貸与補正"
                    Case 8
                        strKeyName = "5003"
                        strTarget = "賃料夜間割増率"
                    Case 9
                        strKeyName = "5004"
                        strTarget = "亜熱帯補正"
                    Case 10
                        strKeyName = "5005"
                        strTarget = "冬期補正"
                    Case 11
                        strKeyName = "5006"
                        strTarget = "通勤補正"
                    Case 12
                        strKeyName = "5007"
                        strTarget = "賃料休日割増率"
                End Select
                Dim strData As String = Nothing
                ' The return value is ignored; strData stays Nothing when the read fails, which
                ' leads to the delete branch below.
                vmTyousyo.Parent_Property_Get_Value(intL001, intL004, intL004, strKeyName, strData)
                If strData = "_" Then
                    strData = Nothing
                End If
                ' Deleting removes any value stored under this label for the item earlier, so the
                ' item carries only what the parent currently sets. The delete result is ignored.
                If String.IsNullOrEmpty(strData) = True Then
                    '   数式入力がない場合
                    If vmCalc.Delete_Data(intL000, intL001, intL002, 0, strTarget, "", "", "", "", 0D, 0, "", "", 0L, 0, "") Then
                    Else

                    End If
                Else
                    '   プロパティに入力する
                    vmCalc.Put_Data(intL000, intL001, intL002, 0, strTarget, strData, "", "", "", 0D, 0, "", "", 0L, 0, "")
                End If
            Next
            Return True
        Catch ex As Exception
            ' エラーログ出力
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' ファイルに出力
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            ' メッセージ
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try
    End Function

#End Region


End Class
