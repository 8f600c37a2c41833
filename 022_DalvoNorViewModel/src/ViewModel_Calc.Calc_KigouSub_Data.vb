' Resolves one operand of a calculation formula into a text value and a pair of type markers, all
' returned through ByRef arguments. The first character of A030 picks the path. When A030 is
' empty, each 10-character id packed in K002 is tried with Get_Data, and Mode 6 may replace the
' result through Get_Kansuu. When A030 starts with "T", the same Get_Data pass runs first; if no
' id resolves, the column named by A031 is read from a row of a design-document, unit-price or
' rental-price table. That row is found through keys in the shared _dicCalc_Data dictionary,
' through new ViewModel_Cyokkou instances, through the application's Properties collection, or
' through this class's _dsHyoujyun and _dsUser, so those must be filled before the call.
Imports FenleTra.ViewModel
Imports DalvoNor.Model

Partial Public Class ViewModel_Calc
    Inherits ViewModel_Base

    ''' <summary>
    ''' Returns True when an operand was resolved. tx0 then holds the value, tx1 and Tx2 hold the
    ''' same marker ("B", "A", "C" or "0"), and txt and I020 hold what Get_Data last wrote. Returns
    ''' False when A030 starts with anything other than "" or "T", when no id resolves and no table
    ''' lookup applies, or when an exception is caught. tx0 is left as the caller passed it when a
    ''' table column is null or A031 matches no listed column, so callers should preset it.
    ''' </summary>
    Public Function Calc_KigouSub_Data(ByVal Mode As Integer, ByVal In1 As Integer, ByVal La0 As Integer, ByVal IDat As Integer, ByVal A030 As String, ByVal A031 As String, ByVal K002 As String, ByVal In0 As Integer, ByVal L000 As Integer, ByVal L001 As Integer, ByVal I000 As Integer, _
    ByRef txt As String, ByRef tx0 As String, ByRef tx1 As String, ByRef Tx2 As String, ByRef I020 As Integer, ByRef Erc As Integer, ByRef Dsp As Short, ByRef Msg As String) As Boolean

        ' The Try covers every lookup, so a runtime error becomes a logged warning and a False
        ' result instead of reaching the caller.
        Try
            ' Left returns "" for an empty A030, so the first Case covers a blank source code. A
            ' code such as "T120" goes to the "T" case, and any other first letter skips both and
            ' ends at Return False.
            Select Case Left(A030, 1)
                ' The blank path never reaches the table lookups. If every id fails, it falls out
                ' of the Select with Erc from the last attempt and returns False.
                Case ""
                    '積上区分(工種別)＝① 自動　データ項目変換、計算式(２欄以降設定) 工種毎　計算結果(投入工数)工種毎（複数）
                    For i = 1 To Len(K002) Step 10
                        ' K002 is read as consecutive 10-character numeric ids. With Len(K002) =
                        ' 25 the loop runs for i = 1, 11 and 21, converting Mid(K002, 1, 10),
                        ' Mid(K002, 11, 10) and the 5 characters left at 21. A slice that is not
                        ' numeric makes CLng throw and ends in the Catch block. An empty K002 runs
                        ' no pass.
                        Me.Get_Data(L000, L001, CLng(Mid(K002, i, 10)), I000, txt, tx0, "", "", "", 0, I020, "", "", Erc, Dsp, Msg)
                        ' The first id for which Get_Data reports Erc = 0 wins, and the method
                        ' returns inside this block. A failing id leaves Erc nonzero and the loop
                        ' moves on, so after the loop Erc holds the code of the last attempt.
                        If Erc = 0 Then
                            ' I020 from Get_Data picks how the result is typed: 0 gives "B" and
                            ' moves a leading minus of txt onto the value (txt = "-X" and tx0 =
                            ' "1500" give tx0 = "-1500"); 1 gives "A". Any other value leaves tx1
                            ' and Tx2 as the caller passed them in this branch.
                            Select Case I020
                                Case 0
                                    '見出し変換データを数値、単価データを数値として取得
                                    If Left(txt, 1) = "-" Then tx0 = "-" & tx0
                                    tx1 = "B"
                                    Tx2 = "B"
                                ' A minus-prefixed heading read as an item sets Erc to 5 and
                                ' passes it to Calc_KigouSub_Err. The markers are still set to "A"
                                ' and the block still returns True, so the caller has to test Erc.
                                Case 1
                                    '見出し変換データを項目として取得
                                    If Left(txt, 1) = "-" Then Erc = 5 : Me.Calc_KigouSub_Err(txt, Erc, Dsp, Msg)
                                    tx1 = "A"
                                    Tx2 = "A"
                            End Select
                            ' Mode 6 runs a second lookup through Get_Kansuu with the "汎用変数"
                            ' argument, passing La0, IDat, txt and I020. Only if that call clears
                            ' Erc does its result replace tx0. Otherwise the markers from the
                            ' Select above stay, and Erc carries the Get_Kansuu code.
                            If Mode = 6 Then
                                Me.Get_Kansuu(0, -1, "汎用変数", 0, 4, txt, "", "", La0, IDat, "", "", I020, "", Erc, Dsp, Msg)
                                If Erc = 0 Then
                                    ' On success the Get_Kansuu output in txt becomes the value,
                                    ' so the sign handling above no longer matters. The "0"
                                    ' markers set here override the "B" or "A" chosen before.
                                    tx0 = txt
                                    tx1 = "0"
                                    Tx2 = "0"
                                End If
                            End If
                            ' The return happens on the first successful id even when Erc was then
                            ' set to 5 or by Get_Kansuu, so later ids in K002 are not tried.
                            Return True
                        End If
                    Next
                Case "T"
                    '積上区分(工種別)＝① 自動　データ項目変換、表計算式(２欄以降設定)　表計算結果(投入工数)工種毎（複数）
                    For i = 1 To Len(K002) Step 10
                        ' Same id scan as the blank branch, except that I020 = 3 is also accepted
                        ' with marker "C" and Mode is not consulted. A hit returns at once and
                        ' skips the table lookup below.
                        Me.Get_Data(L000, L001, CLng(Mid(K002, i, 10)), I000, txt, tx0, "", "", "", 0, I020, "", "", Erc, Dsp, Msg)
                        If Erc = 0 Then
                            Select Case I020
                                Case 0
                                    '見出し変換データを数値、単価データを数値として取得
                                    If Left(txt, 1) = "-" Then tx0 = "-" & tx0
                                    tx1 = "B"
                                    Tx2 = "B"
                                Case 1
                                    '見出し変換データを項目として取得
                                    If Left(txt, 1) = "-" Then Erc = 5 : Me.Calc_KigouSub_Err(txt, Erc, Dsp, Msg)
                                    tx1 = "A"
                                    Tx2 = "A"
                                Case 3
                                    tx1 = "C"
                                    Tx2 = "C"
                            End Select
                            Return True
                        End If
                    Next
                    ' Reached only when every id in K002 failed or K002 was empty. A030 is
                    ' non-empty here because it starts with "T", so A031 decides. An empty column
                    ' name skips the whole lookup, and the method returns False. A non-empty one
                    ' ends in Return True unless an exception is raised, even for an A030 code
                    ' that no ElseIf lists.
                    If Len(A030) <> 0 And Len(A031) <> 0 Then
                        '次の帳票のデータでなければならない
                        If A030 = "T031" Then  '設計書　積算関連項目
                            ' The T031 row is addressed by two dictionary entries: the dataset
                            ' number builds a ViewModel_Cyokkou, and the index selects the row of
                            ' its T031 table. When either key is missing, tx0 stays unchanged, but
                            ' the common tail below still sets the markers and returns True.
                            If _dicCalc_Data.ContainsKey("Sekkeisyo_Sekisan_Dataset_No") Then
                                ' Each lookup builds a fresh ViewModel_Cyokkou from the stored
                                ' dataset number and reads its _dsSekkeisyo; nothing is kept
                                ' between calls.
                                Dim vm As ViewModel_Cyokkou = New ViewModel_Cyokkou(_dicCalc_Data.Item("Sekkeisyo_Sekisan_Dataset_No"))
                                If _dicCalc_Data.ContainsKey("Sekkeisyo_Sekisan_Data_Index") Then
                                    ' The index entry is a row position in T031 and must be below
                                    ' its row count, or the indexer throws. The new T031DataTable
                                    ' on the next line is used only for its column names in the
                                    ' Case tests, not for data.
                                    Dim r31 As DataSet_Sekkeisyo.T031Row = vm._dsSekkeisyo.T031(_dicCalc_Data.Item("Sekkeisyo_Sekisan_Data_Index"))
                                    Dim dt As DataSet_Sekkeisyo.T031DataTable = New DataSet_Sekkeisyo.T031DataTable
                                    ' Each Case compares A031 with the first A031.Length
                                    ' characters of a column name, so a short code selects a
                                    ' column: "S021" equals "S021_労務補正_深夜".Substring(0, 4). Cases
                                    ' are tried from the top, so a prefix shared by two columns
                                    ' picks the earlier one. An A031 longer than a column name
                                    ' tested before the match makes Substring throw, and the Catch
                                    ' returns False. The same matching holds in every column
                                    ' Select below.
                                    Select Case A031
                                        Case dt.S020_労務補正_時間外Column.ColumnName.Substring(0, A031.Length)
                                            ' A null column leaves tx0 untouched rather than
                                            ' clearing it; a present value is copied in through
                                            ' ToString.
                                            If r31.IsS020_労務補正_時間外Null = False Then tx0 = r31.S020_労務補正_時間外.ToString
                                        Case dt.S021_労務補正_深夜Column.ColumnName.Substring(0, A031.Length)
                                            If r31.IsS021_労務補正_深夜Null = False Then tx0 = r31.S021_労務補正_深夜.ToString
                                        Case dt.S022_労務補正_休日Column.ColumnName.Substring(0, A031.Length)
                                            If r31.IsS022_労務補正_休日Null = False Then tx0 = r31.S022_労務補正_休日.ToString
                                        Case dt.I061_表題_直工_内訳表_含右大_N階層_端数処理Column.ColumnName.Substring(0, A031.Length)
                                            If r31.IsI061_表題_直工_内訳表_含右大_N階層_端数処理Null = False Then tx0 = r31.I061_表題_直工_内訳表_含右大_N階層_端数処理.ToString
                                    End Select
                                End If
                            End If
                        ElseIf A030 = "T040" And A031 = "M033" Then
                            '内訳書（積上内訳）
                            '労務単価データセットを変更した時に更新されない為にViewModel_Cyokkouからデータを取得する
                            Select Case I020
                                ' For T040 with M033 the value is read through a ViewModel_Cyokkou
                                ' built on this class's _intDataSet_Sekkeisyo_No rather than a
                                ' dictionary entry. I020 here is whatever the failed Get_Data
                                ' calls last left in it, or the caller's value when K002 was
                                ' empty.
                                Case 0
                                    Dim vm As ViewModel_Cyokkou = New ViewModel_Cyokkou(Me._intDataSet_Sekkeisyo_No)
                                    Dim wk_value As String = Nothing
                                    ' Only the first 10-character id of K002 is used, passed as
                                    ' both id arguments after CLng and CInt: for K002 =
                                    ' "0000000042..." both become 42. An id above the Integer
                                    ' range makes CInt throw, and the method returns False through
                                    ' the Catch block.
                                    If vm.Parent_Property_Get_Value(L001, CInt(CLng(Mid(K002, 1, 10))), CInt(CLng(Mid(K002, 1, 10))), A031, wk_value) = True Then
                                        ' An empty or Nothing value and the placeholder "_" become
                                        ' "0", as does a failed lookup below, so this case never
                                        ' leaves tx0 blank.
                                        If String.IsNullOrEmpty(wk_value) = True Then
                                            tx0 = "0"
                                        Else
                                            If wk_value = "_" Then
                                                tx0 = "0"
                                            Else
                                                tx0 = wk_value
                                            End If
                                        End If
                                    Else
                                        tx0 = "0"
                                    End If
                                    tx1 = "B"
                                    Tx2 = "B"
                                ' Item (1) and I020 = 3 clear tx0 to "" and set only the marker,
                                ' since no value is fetched for them. Any other I020 leaves tx0
                                ' and the markers as they were.
                                Case 1
                                    tx0 = ""
                                    tx1 = "A"
                                    Tx2 = "A"
                                Case 3
                                    tx0 = ""
                                    tx1 = "C"
                                    Tx2 = "C"
                            End Select
                            ' Erc is cleared and the method returns here, so this case skips the
                            ' common tail below: no minus sign from txt is applied and
                            ' Calc_KigouSub_Err is not called.
                            Erc = 0
                            Return True
                        ElseIf A030 = "T110" Then
                            '基礎単価表（単価）
                            If _dicCalc_Data.ContainsKey("Kisotanka_Tanka_Senyou_Hyoujyun_User") Then
                                ' The kind entry is converted to eSyubetu and picks where the
                                ' unit-price row lives: a design document opened through
                                ' ViewModel_Cyokkou (T010), or a standard or user dataset stored
                                ' in the application's Properties (T110, T210). Only C010_単価 is
                                ' readable from these tables.
                                Dim syubetu = _dicCalc_Data.Item("Kisotanka_Tanka_Senyou_Hyoujyun_User")
                                Select Case CType(syubetu, DataSet_KisoTanka.eSyubetu)
                                    Case DataSet_KisoTanka.eSyubetu.Sekkeisyo '積算書
                                        If _dicCalc_Data.ContainsKey("Kisotanka_Tanka_Dataset_No") Then
                                            Dim vm As ViewModel_Cyokkou = New ViewModel_Cyokkou(_dicCalc_Data.Item("Kisotanka_Tanka_Dataset_No"))
                                            If _dicCalc_Data.ContainsKey("Kisotanka_Tanka_Data_Index") Then
                                                ' Same design-document pattern as T031, using the
                                                ' T010 table of the ViewModel_Cyokkou built from the
                                                ' Kisotanka_Tanka_Dataset_No entry.
                                                Dim t As DataSet_Sekkeisyo.T010Row = vm._dsSekkeisyo.T010(_dicCalc_Data.Item("Kisotanka_Tanka_Data_Index"))
                                                Dim dt As DataSet_Sekkeisyo.T010DataTable = New DataSet_Sekkeisyo.T010DataTable
                                                Select Case A031
                                                    Case dt.C010_単価Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC010_単価Null = False Then tx0 = t.C010_単価.ToString
                                                End Select
                                            End If
                                        End If
                                    Case DataSet_KisoTanka.eSyubetu.Hyoujyun '標準単価表
                                        If _dicCalc_Data.ContainsKey("Kisotanka_Tanka_Dataset_No") Then
                                            ' The standard dataset is stored under
                                            ' "dataset_hyoujyun_kisotanka" followed by the dataset
                                            ' number, so number 3 gives the key
                                            ' "dataset_hyoujyun_kisotanka3". TryCast yields
                                            ' Nothing when the entry holds another type.
                                            Dim ds As DataSet_Hyoujyun_KisoTanka = TryCast(System.Windows.Application.Current.Properties.Item("dataset_hyoujyun_kisotanka" & _dicCalc_Data.Item("Kisotanka_Tanka_Dataset_No").ToString), DataSet_Hyoujyun_KisoTanka)
                                            If _dicCalc_Data.ContainsKey("Kisotanka_Tanka_Data_Index") Then
                                                ' The stored index is used directly as a row
                                                ' position in T110, so it must be within the table's
                                                ' row count or the indexer throws and the Catch
                                                ' block returns False.
                                                Dim t As DataSet_Hyoujyun_KisoTanka.T110Row = ds.T110(_dicCalc_Data.Item("Kisotanka_Tanka_Data_Index"))
                                                Dim dt As DataSet_Hyoujyun_KisoTanka.T110DataTable = New DataSet_Hyoujyun_KisoTanka.T110DataTable
                                                Select Case A031
                                                    Case dt.C010_単価Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC010_単価Null = False Then tx0 = t.C010_単価.ToString
                                                End Select
                                            End If
                                        End If
                                    Case DataSet_KisoTanka.eSyubetu.User 'ユーザー選択単価表
                                        If _dicCalc_Data.ContainsKey("Kisotanka_Tanka_Dataset_No") Then
                                            ' The user kind follows the same scheme with the
                                            ' "dataset_user_kisotanka" key prefix and table T210.
                                            Dim ds As DataSet_User_KisoTanka = TryCast(System.Windows.Application.Current.Properties.Item("dataset_user_kisotanka" & _dicCalc_Data.Item("Kisotanka_Tanka_Dataset_No").ToString), DataSet_User_KisoTanka)
                                            If _dicCalc_Data.ContainsKey("Kisotanka_Tanka_Data_Index") Then
                                                Dim t As DataSet_User_KisoTanka.T210Row = ds.T210(_dicCalc_Data.Item("Kisotanka_Tanka_Data_Index"))
                                                Dim dt As DataSet_User_KisoTanka.T210DataTable = New DataSet_User_KisoTanka.T210DataTable
                                                Select Case A031
                                                    Case dt.C010_単価Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC010_単価Null = False Then tx0 = t.C010_単価.ToString
                                                End Select
                                            End If
                                        End If
                                End Select
                            End If
                        ElseIf A030 = "T114" Then
                            '基礎単価表(名称)
                            If _dicCalc_Data.ContainsKey("Kisotanka_Meisyou_Senyou_Hyoujyun_User") Then
                                ' Here the kind is read into an Integer and compared with the
                                ' eSyubetu members by value. Unlike the T110 branch, the standard
                                ' and user kinds read this class's own _dsHyoujyun and _dsUser, so
                                ' only the design-document kind needs a dataset number.
                                Dim syubetu As Integer = _dicCalc_Data.Item("Kisotanka_Meisyou_Senyou_Hyoujyun_User")
                                Select Case syubetu
                                    Case DataSet_KisoTanka.eSyubetu.Sekkeisyo '設計書選択単価表
                                        If _dicCalc_Data.ContainsKey("Kisotanka_Meisyou_Dataset_No") Then
                                            Dim vm As ViewModel_Cyokkou = New ViewModel_Cyokkou(_dicCalc_Data.Item("Kisotanka_Meisyou_Dataset_No"))
                                            If _dicCalc_Data.ContainsKey("Kisotanka_Meisyou_Data_Index") Then
                                                Dim t As DataSet_Sekkeisyo.T014Row = vm._dsSekkeisyo.T014(_dicCalc_Data.Item("Kisotanka_Meisyou_Data_Index"))
                                                Dim dt As DataSet_Sekkeisyo.T014DataTable = New DataSet_Sekkeisyo.T014DataTable
                                                Select Case A031
                                                    ' Only the I013 column is exposed from the name
                                                    ' tables, with the same prefix matching as above.
                                                    Case dt.I013_単価区分_0_標準_1200_1299_賃料Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsI013_単価区分_0_標準_1200_1299_賃料Null = False Then tx0 = t.I013_単価区分_0_標準_1200_1299_賃料.ToString
                                                End Select
                                            End If
                                        End If
                                    Case DataSet_KisoTanka.eSyubetu.Hyoujyun '標準選択単価
                                        If _dicCalc_Data.ContainsKey("Kisotanka_Meisyou_Data_Index") Then
                                            ' No dataset number is read for the standard kind; the
                                            ' index entry addresses T114 of this class's
                                            ' _dsHyoujyun.
                                            Dim t As DataSet_Hyoujyun.T114Row = _dsHyoujyun.T114(_dicCalc_Data.Item("Kisotanka_Meisyou_Data_Index"))
                                            Dim dt As DataSet_Hyoujyun.T114DataTable = New DataSet_Hyoujyun.T114DataTable
                                            Select Case A031
                                                Case dt.I013_単価区分_0_標準_1200_1299_賃料Column.ColumnName.Substring(0, A031.Length)
                                                    If t.IsI013_単価区分_0_標準_1200_1299_賃料Null = False Then tx0 = t.I013_単価区分_0_標準_1200_1299_賃料.ToString
                                            End Select
                                        End If
                                    Case DataSet_KisoTanka.eSyubetu.User 'ユーザー選択単価表
                                        If _dicCalc_Data.ContainsKey("Kisotanka_Meisyou_Data_Index") Then
                                            ' Likewise, the user kind indexes T214 of this class's
                                            ' _dsUser.
                                            Dim t As DataSet_User.T214Row = _dsUser.T214(_dicCalc_Data.Item("Kisotanka_Meisyou_Data_Index"))
                                            Dim dt As DataSet_User.T214DataTable = New DataSet_User.T214DataTable
                                            Select Case A031
                                                Case dt.I013_単価区分_0_標準_1200_1299_賃料Column.ColumnName.Substring(0, A031.Length)
                                                    If t.IsI013_単価区分_0_標準_1200_1299_賃料Null = False Then tx0 = t.I013_単価区分_0_標準_1200_1299_賃料.ToString
                                            End Select
                                        End If
                                End Select
                            End If
                        ElseIf A030 = "T120" Then
                            '損料単価表（単価）
                            If _dicCalc_Data.ContainsKey("Sonryoutanka_Tanka_Senyou_Hyoujyun_User") Then
                                ' The kind, the dataset number and the index of T120 rows all
                                ' come from the "Sonryoutanka_Tanka_" keys, which are stored
                                ' together for the price row found.
                                Dim syubetu = _dicCalc_Data.Item("Sonryoutanka_Tanka_Senyou_Hyoujyun_User")
                                ' The kind value is left untyped and compared with the members of
                                ' DataSet_SonryouTanka.eSyubetu. The three kinds read T020 of a
                                ' design document, T120 of a standard dataset and T220 of a user
                                ' dataset, each with the same nineteen columns in the same order,
                                ' so a new column has to be added to all three lists.
                                Select Case syubetu
                                    Case DataSet_SonryouTanka.eSyubetu.Sekkeisyo '積算書
                                        If _dicCalc_Data.ContainsKey("Sonryoutanka_Tanka_Dataset_No") Then
                                            Dim vm As ViewModel_Cyokkou = New ViewModel_Cyokkou(_dicCalc_Data.Item("Sonryoutanka_Tanka_Dataset_No"))
                                            If _dicCalc_Data.ContainsKey("Sonryoutanka_Tanka_Data_Index") Then
                                                ' The design-document kind takes its row from T020
                                                ' of the ViewModel_Cyokkou built on the dataset
                                                ' number; the index must fit T020's row count.
                                                Dim t As DataSet_Sekkeisyo.T020Row = vm._dsSekkeisyo.T020(_dicCalc_Data.Item("Sonryoutanka_Tanka_Data_Index"))
                                                Dim dt As DataSet_Sekkeisyo.T020DataTable = New DataSet_Sekkeisyo.T020DataTable
                                                Select Case A031
                                                    ' Column order matters for short codes: "C01"
                                                    ' matches C010_指定単価 first, and "S02" matches
                                                    ' S020_機関出力_PS_1 before S021, S022 or S023.
                                                    Case dt.C010_指定単価Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC010_指定単価Null = False Then tx0 = t.C010_指定単価.ToString
                                                    Case dt.C011_基礎価格_1欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC011_基礎価格_1欄Null = False Then tx0 = t.C011_基礎価格_1欄.ToString
                                                    Case dt.S010_標準使用年数_年_2欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS010_標準使用年数_年_2欄Null = False Then tx0 = t.S010_標準使用年数_年_2欄.ToString
                                                    Case dt.S011_年間標準運転時間_時間_3欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS011_年間標準運転時間_時間_3欄Null = False Then tx0 = t.S011_年間標準運転時間_時間_3欄.ToString
                                                    Case dt.S012_年間標準運転日数_日_4欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS012_年間標準運転日数_日_4欄Null = False Then tx0 = t.S012_年間標準運転日数_日_4欄.ToString
                                                    Case dt.S013_年間標準供用日数_日_5欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS013_年間標準供用日数_日_5欄Null = False Then tx0 = t.S013_年間標準供用日数_日_5欄.ToString
                                                    Case dt.S014_維持修理費率_6欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS014_維持修理費率_6欄Null = False Then tx0 = t.S014_維持修理費率_6欄.ToString
                                                    Case dt.S015_年間管理費率_7欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS015_年間管理費率_7欄Null = False Then tx0 = t.S015_年間管理費率_7欄.ToString
                                                    Case dt.C012_運転1時間当たり損料_9欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC012_運転1時間当たり損料_9欄Null = False Then tx0 = t.C012_運転1時間当たり損料_9欄.ToString
                                                    Case dt.C013_供用1日_当たり損料_11欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC013_供用1日_当たり損料_11欄Null = False Then tx0 = t.C013_供用1日_当たり損料_11欄.ToString
                                                    Case dt.C014_運転1時間当たり換算値損料_13欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC014_運転1時間当たり換算値損料_13欄Null = False Then tx0 = t.C014_運転1時間当たり換算値損料_13欄.ToString
                                                    Case dt.C015_供用1日_当たり換算値損料_15欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC015_供用1日_当たり換算値損料_15欄Null = False Then tx0 = t.C015_供用1日_当たり換算値損料_15欄.ToString
                                                    Case dt.S020_機関出力_PS_1Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS020_機関出力_PS_1Null = False Then tx0 = t.S020_機関出力_PS_1.ToString
                                                    Case dt.S021_機関出力_PS_2Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS021_機関出力_PS_2Null = False Then tx0 = t.S021_機関出力_PS_2.ToString
                                                    Case dt.S022_機械重量_tColumn.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS022_機械重量_tNull = False Then tx0 = t.S022_機械重量_t.ToString
                                                    Case dt.S023_残存率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS023_残存率Null = False Then tx0 = t.S023_残存率.ToString
                                                    Case dt.S032_保険料率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS032_保険料率Null = False Then tx0 = t.S032_保険料率.ToString
                                                    Case dt.S040_貸与_現場損料率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS040_貸与_現場損料率Null = False Then tx0 = t.S040_貸与_現場損料率.ToString
                                                    Case dt.S041_貸与_年間管理費率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS041_貸与_年間管理費率Null = False Then tx0 = t.S041_貸与_年間管理費率.ToString
                                                End Select
                                            End If
                                        End If
                                    Case DataSet_SonryouTanka.eSyubetu.Hyoujyun '標準単価表
                                        If _dicCalc_Data.ContainsKey("Sonryoutanka_Tanka_Dataset_No") Then
                                            ' The standard rental dataset is stored in Properties
                                            ' under the "dataset_hyoujyun_sonryoutanka" prefix
                                            ' plus the dataset number.
                                            Dim ds As DataSet_Hyoujyun_SonryouTanka = TryCast(System.Windows.Application.Current.Properties.Item("dataset_hyoujyun_sonryoutanka" & _dicCalc_Data.Item("Sonryoutanka_Tanka_Dataset_No").ToString), DataSet_Hyoujyun_SonryouTanka)
                                            If _dicCalc_Data.ContainsKey("Sonryoutanka_Tanka_Data_Index") Then
                                                ' The row comes from T120 of that dataset, at the
                                                ' stored index.
                                                Dim t As DataSet_Hyoujyun_SonryouTanka.T120Row = ds.T120(_dicCalc_Data.Item("Sonryoutanka_Tanka_Data_Index"))
                                                Dim dt As DataSet_Hyoujyun_SonryouTanka.T120DataTable = New DataSet_Hyoujyun_SonryouTanka.T120DataTable
                                                Select Case A031
                                                    Case dt.C010_指定単価Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC010_指定単価Null = False Then tx0 = t.C010_指定単価.ToString
                                                    Case dt.C011_基礎価格_1欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC011_基礎価格_1欄Null = False Then tx0 = t.C011_基礎価格_1欄.ToString
                                                    Case dt.S010_標準使用年数_年_2欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS010_標準使用年数_年_2欄Null = False Then tx0 = t.S010_標準使用年数_年_2欄.ToString
                                                    Case dt.S011_年間標準運転時間_時間_3欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS011_年間標準運転時間_時間_3欄Null = False Then tx0 = t.S011_年間標準運転時間_時間_3欄.ToString
                                                    Case dt.S012_年間標準運転日数_日_4欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS012_年間標準運転日数_日_4欄Null = False Then tx0 = t.S012_年間標準運転日数_日_4欄.ToString
                                                    Case dt.S013_年間標準供用日数_日_5欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS013_年間標準供用日数_日_5欄Null = False Then tx0 = t.S013_年間標準供用日数_日_5欄.ToString
                                                    Case dt.S014_維持修理費率_6欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS014_維持修理費率_6欄Null = False Then tx0 = t.S014_維持修理費率_6欄.ToString
                                                    Case dt.S015_年間管理費率_7欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS015_年間管理費率_7欄Null = False Then tx0 = t.S015_年間管理費率_7欄.ToString
                                                    Case dt.C012_運転1時間当たり損料_9欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC012_運転1時間当たり損料_9欄Null = False Then tx0 = t.C012_運転1時間当たり損料_9欄.ToString
                                                    Case dt.C013_供用1日_当たり損料_11欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC013_供用1日_当たり損料_11欄Null = False Then tx0 = t.C013_供用1日_当たり損料_11欄.ToString
                                                    Case dt.C014_運転1時間当たり換算値損料_13欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC014_運転1時間当たり換算値損料_13欄Null = False Then tx0 = t.C014_運転1時間当たり換算値損料_13欄.ToString
                                                    Case dt.C015_供用1日_当たり換算値損料_15欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC015_供用1日_当たり換算値損料_15欄Null = False Then tx0 = t.C015_供用1日_当たり換算値損料_15欄.ToString
                                                    Case dt.S020_機関出力_PS_1Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS020_機関出力_PS_1Null = False Then tx0 = t.S020_機関出力_PS_1.ToString
                                                    Case dt.S021_機関出力_PS_2Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS021_機関出力_PS_2Null = False Then tx0 = t.S021_機関出力_PS_2.ToString
                                                    Case dt.S022_機械重量_tColumn.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS022_機械重量_tNull = False Then tx0 = t.S022_機械重量_t.ToString
                                                    Case dt.S023_残存率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS023_残存率Null = False Then tx0 = t.S023_残存率.ToString
                                                    Case dt.S032_保険料率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS032_保険料率Null = False Then tx0 = t.S032_保険料率.ToString
                                                    Case dt.S040_貸与_現場損料率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS040_貸与_現場損料率Null = False Then tx0 = t.S040_貸与_現場損料率.ToString
                                                    Case dt.S041_貸与_年間管理費率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS041_貸与_年間管理費率Null = False Then tx0 = t.S041_貸与_年間管理費率.ToString
                                                End Select
                                            End If
                                        End If
                                    Case DataSet_SonryouTanka.eSyubetu.User
                                        If _dicCalc_Data.ContainsKey("Sonryoutanka_Tanka_Dataset_No") Then
                                            ' The user rental dataset is stored under the
                                            ' "dataset_user_sonryoutanka" prefix plus the dataset
                                            ' number.
                                            Dim ds As DataSet_User_SonryouTanka = TryCast(System.Windows.Application.Current.Properties.Item("dataset_user_sonryoutanka" & _dicCalc_Data.Item("Sonryoutanka_Tanka_Dataset_No").ToString), DataSet_User_SonryouTanka)
                                            If _dicCalc_Data.ContainsKey("Sonryoutanka_Tanka_Data_Index") Then
                                                ' The row comes from T220 of the user dataset, at
                                                ' the stored index.
                                                Dim t As DataSet_User_SonryouTanka.T220Row = ds.T220(_dicCalc_Data.Item("Sonryoutanka_Tanka_Data_Index"))
                                                Dim dt As DataSet_User_SonryouTanka.T220DataTable = New DataSet_User_SonryouTanka.T220DataTable
                                                Select Case A031
                                                    Case dt.C010_指定単価Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC010_指定単価Null = False Then tx0 = t.C010_指定単価.ToString
                                                    Case dt.C011_基礎価格_1欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC011_基礎価格_1欄Null = False Then tx0 = t.C011_基礎価格_1欄.ToString
                                                    Case dt.S010_標準使用年数_年_2欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS010_標準使用年数_年_2欄Null = False Then tx0 = t.S010_標準使用年数_年_2欄.ToString
                                                    Case dt.S011_年間標準運転時間_時間_3欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS011_年間標準運転時間_時間_3欄Null = False Then tx0 = t.S011_年間標準運転時間_時間_3欄.ToString
                                                    Case dt.S012_年間標準運転日数_日_4欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS012_年間標準運転日数_日_4欄Null = False Then tx0 = t.S012_年間標準運転日数_日_4欄.ToString
                                                    Case dt.S013_年間標準供用日数_日_5欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS013_年間標準供用日数_日_5欄Null = False Then tx0 = t.S013_年間標準供用日数_日_5欄.ToString
                                                    Case dt.S014_維持修理費率_6欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS014_維持修理費率_6欄Null = False Then tx0 = t.S014_維持修理費率_6欄.ToString
                                                    Case dt.S015_年間管理費率_7欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS015_年間管理費率_7欄Null = False Then tx0 = t.S015_年間管理費率_7欄.ToString
                                                    Case dt.C012_運転1時間当たり損料_9欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC012_運転1時間当たり損料_9欄Null = False Then tx0 = t.C012_運転1時間当たり損料_9欄.ToString
                                                    Case dt.C013_供用1日_当たり損料_11欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC013_供用1日_当たり損料_11欄Null = False Then tx0 = t.C013_供用1日_当たり損料_11欄.ToString
                                                    Case dt.C014_運転1時間当たり換算値損料_13欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC014_運転1時間当たり換算値損料_13欄Null = False Then tx0 = t.C014_運転1時間当たり換算値損料_13欄.ToString
                                                    Case dt.C015_供用1日_当たり換算値損料_15欄Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsC015_供用1日_当たり換算値損料_15欄Null = False Then tx0 = t.C015_供用1日_当たり換算値損料_15欄.ToString
                                                    Case dt.S020_機関出力_PS_1Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS020_機関出力_PS_1Null = False Then tx0 = t.S020_機関出力_PS_1.ToString
                                                    Case dt.S021_機関出力_PS_2Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS021_機関出力_PS_2Null = False Then tx0 = t.S021_機関出力_PS_2.ToString
                                                    Case dt.S022_機械重量_tColumn.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS022_機械重量_tNull = False Then tx0 = t.S022_機械重量_t.ToString
                                                    Case dt.S023_残存率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS023_残存率Null = False Then tx0 = t.S023_残存率.ToString
                                                    Case dt.S032_保険料率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS032_保険料率Null = False Then tx0 = t.S032_保険料率.ToString
                                                    Case dt.S040_貸与_現場損料率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS040_貸与_現場損料率Null = False Then tx0 = t.S040_貸与_現場損料率.ToString
                                                    Case dt.S041_貸与_年間管理費率Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsS041_貸与_年間管理費率Null = False Then tx0 = t.S041_貸与_年間管理費率.ToString
                                                End Select
                                            End If
                                        End If
                                End Select
                            End If
                        ElseIf A030 = "T124" Then
                            '損料単価表(名称)
                            If _dicCalc_Data.ContainsKey("Sonryoutanka_Meisyou_Senyou_Hyoujyun_User") Then
                                ' Rental-price names follow the T114 pattern: design documents
                                ' through ViewModel_Cyokkou (T024), and standard and user rows
                                ' from _dsHyoujyun.T124 and _dsUser.T224 by index alone. Only
                                ' A014_単位 and I017 can be read.
                                Dim syubetu = _dicCalc_Data.Item("Sonryoutanka_Meisyou_Senyou_Hyoujyun_User")
                                Select Case syubetu
                                    Case DataSet_SonryouTanka.eSyubetu.Sekkeisyo
                                        If _dicCalc_Data.ContainsKey("Sonryoutanka_Meisyou_Dataset_No") Then
                                            Dim vm As ViewModel_Cyokkou = New ViewModel_Cyokkou(_dicCalc_Data.Item("Sonryoutanka_Meisyou_Dataset_No"))
                                            If _dicCalc_Data.ContainsKey("Sonryoutanka_Meisyou_Data_Index") Then
                                                ' Design-document names come from T024 of a
                                                ' ViewModel_Cyokkou built on the
                                                ' Sonryoutanka_Meisyou_Dataset_No entry.
                                                Dim t As DataSet_Sekkeisyo.T024Row = vm._dsSekkeisyo.T024(_dicCalc_Data.Item("Sonryoutanka_Meisyou_Data_Index"))
                                                Dim dt As DataSet_Sekkeisyo.T024DataTable = New DataSet_Sekkeisyo.T024DataTable
                                                Select Case A031
                                                    Case dt.A014_単位Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsA014_単位Null = False Then tx0 = t.A014_単位.ToString
                                                    Case dt.I017_計算式区分_0_999_標準_機械運転計算式分類Column.ColumnName.Substring(0, A031.Length)
                                                        If t.IsI017_計算式区分_0_999_標準_機械運転計算式分類Null = False Then tx0 = t.I017_計算式区分_0_999_標準_機械運転計算式分類.ToString
                                                End Select
                                            End If
                                        End If
                                    Case DataSet_SonryouTanka.eSyubetu.Hyoujyun
                                        If _dicCalc_Data.ContainsKey("Sonryoutanka_Meisyou_Data_Index") Then
                                            ' The standard kind needs only the index entry; the
                                            ' row is taken from this class's _dsHyoujyun.
                                            Dim t As DataSet_Hyoujyun.T124Row = _dsHyoujyun.T124(_dicCalc_Data.Item("Sonryoutanka_Meisyou_Data_Index"))
                                            Dim dt As DataSet_Hyoujyun.T124DataTable = New DataSet_Hyoujyun.T124DataTable
                                            Select Case A031
                                                Case dt.A014_単位Column.ColumnName.Substring(0, A031.Length)
                                                    If t.IsA014_単位Null = False Then tx0 = t.A014_単位.ToString
                                                Case dt.I017_計算式区分_0_999_標準_機械運転計算式分類Column.ColumnName.Substring(0, A031.Length)
                                                    If t.IsI017_計算式区分_0_999_標準_機械運転計算式分類Null = False Then tx0 = t.I017_計算式区分_0_999_標準_機械運転計算式分類.ToString
                                            End Select
                                        End If
                                    Case DataSet_SonryouTanka.eSyubetu.User
                                        If _dicCalc_Data.ContainsKey("Sonryoutanka_Meisyou_Data_Index") Then
                                            Dim t As DataSet_User.T224Row = _dsUser.T224(_dicCalc_Data.Item("Sonryoutanka_Meisyou_Data_Index"))
                                            Dim dt As DataSet_User.T224DataTable = New DataSet_User.T224DataTable
                                            Select Case A031
                                                Case dt.A014_単位Column.ColumnName.Substring(0, A031.Length)
                                                    If t.IsA014_単位Null = False Then tx0 = t.A014_単位.ToString
                                                Case dt.I017_計算式区分_0_999_標準_機械運転計算式分類Column.ColumnName.Substring(0, A031.Length)
                                                    If t.IsI017_計算式区分_0_999_標準_機械運転計算式分類Null = False Then tx0 = t.I017_計算式区分_0_999_標準_機械運転計算式分類.ToString
                                            End Select
                                        End If
                                End Select
                            End If
                        End If

                        ' Common tail for every table code, including a code matched by no ElseIf
                        ' and a lookup missing a key, in which case tx0 is the caller's value.
                        ' I020 and txt still come from the last failed Get_Data call, so the sign
                        ' of txt is applied to a table value: with I020 = 0, txt = "-K" and a
                        ' column value "25", tx0 becomes "-25".
                        Select Case I020
                            Case 0
                                '見出し変換データを数値、単価データを数値として取得
                                If Left(txt, 1) = "-" Then tx0 = "-" & tx0
                                tx1 = "B"
                                Tx2 = "B"
                            ' As in the id scan, a minus-prefixed item heading sets Erc to 5 and
                            ' calls Calc_KigouSub_Err here.
                            Case 1
                                '見出し変換データを項目として取得
                                If Left(txt, 1) = "-" Then Erc = 5 : Me.Calc_KigouSub_Err(txt, Erc, Dsp, Msg)
                                tx1 = "A"
                                Tx2 = "A"
                            ' I020 = 3 is accepted only on the "T" path and gets marker "C".
                            Case 3  'HV
                                tx1 = "C"
                                Tx2 = "C"
                        End Select
                        ' Erc is set to 0 after the Select, so neither the code left by the failed
                        ' Get_Data calls nor the 5 set just above reaches the caller.
                        ' Calc_KigouSub_Err has already been called with that 5.
                        Erc = 0
                        Return True
                    End If
            End Select
            ' Reached when A030 starts with neither "" nor "T", when the blank path finds no id,
            ' or when the "T" path has an empty A031. The outputs keep what the earlier calls
            ' wrote.
            Return False
        Catch ex As Exception
            ' Any exception in the lookups, such as a non-numeric id slice, an out-of-range row
            ' index or a Substring past a column name's end, is written to the event log, the file
            ' log and the message display at warning level with id 1. It is then turned into
            ' False, and Erc is not set here.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
End Class
