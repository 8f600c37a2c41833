' Builds the orderer master list (_clt発注者マスター) for the screen by walking two hierarchy tables,
' first the standard data set (T146 tree rows matched to T130 header rows) and then the user data
' set (T246 tree rows matched to T130 or T230 header rows). For each matched header it creates a
' row_HaccyuusyaMaster, fills it from the header columns, from the key-value text held in the
' spare M columns via PrmGet, and from the T131/T231 detail row, which also feeds the twenty basic
' and ten Sonryou price slots and the expense-category lookup. The rate variables declared at the
' top are shared by every slot call in both passes. The two passes run in that order, the list is
' appended to rather than cleared, and set特殊設定 runs once at the end. Any exception skips the rest,
' is written to the event and file logs, and makes the method return False.
Imports System.Windows
Imports FenleTra
Imports DalvoNor.Model

Partial Public Class ViewModel_Haccyuusya
    Public Function Get_clt発注者マスター() As Boolean
        Try
            ' Output holders for Get_HaccyuusyaMaster_Tanka: they are passed to it and then
            ' straight on to SetRow_HaccyuusyaMaster_Kiso or Sonryou, so they carry over from one
            ' slot and one entry to the next.
            Dim c設計書No As Integer = -1
            Dim c金額率 As String = ""
            Dim c時間率 As String = ""
            Dim c鋼橋架設率 As String = ""
            Dim c時刷率 As String = ""
            Dim c入力率 As String = ""

            ' One expense-rate view model serves both passes; it supplies the expense category
            ' from the standard or the user detail row.
            Dim cls経費率 As New ViewModel_Keihikubun(#3/1/2014#)
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

            ' Debug trace: the log name uses Weekday with Sunday as 1, so entries go to one of
            ' seven files, CT1.log to CT7.log, written in Shift_JIS.
            If blnデバッグ Then System.IO.File.AppendAllText("CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log", vbTab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & " Get_clt発注者マスター 1 ," & Environment.NewLine, enc)
            ' Header rows of the standard set, loaded above the 10000000 bound; the user pass
            ' reuses this list too, even when it comes back empty.
            Dim c_l130s As New List(Of DataSet_Hyoujyun.T130Row) '計算元設計書No(元データでは設計書No)
            ' Only this load goes through the SQL data manager when DataAccess is "SQL"; every
            ' other lookup in the method uses _dm_Hyoujyun or _dm_User.
            If Global_Variable.DataAccess = "SQL" Then
                _SQLdm_Hyoujyun.GetList_T130_AND_OVER_L000(_dsHyoujyun, c_l130s, 10000000)
            Else
                _dm_Hyoujyun.GetList_T130_AND_OVER_L000(_dsHyoujyun, c_l130s, 10000000)
            End If

            '標準設備．発注者
            If c_l130s.Count > 0 Then
                Dim c_結果 As List(Of DataSet_Hyoujyun.T146Row) '計算元設計書No
                ' Only detail rows (L004 = 1) that name a header in A010 are kept, ordered by
                ' parent number and then by row ascending, so the list follows the tree order.
                c_結果 = _dsHyoujyun.T146.
                            Where(Function(c) c.L004_0階層1明細 = 1 AndAlso Not c.IsA010_内訳表IDNull).
                            OrderBy(Function(c) c.L002_親No).
                            ThenBy(Function(c) c.L003_行).ToList

                ' A row built here and filled by hand, not read from T146, so the entry for header
                ' 10000000 is handled even though no tree row names it. Appended after sorting, it
                ' comes last, and its parent, count and row values go into the Kaisou fields
                ' below.
                Dim R146FU As DataSet_Hyoujyun.T146Row = _dsHyoujyun.T146.NewT146Row
                R146FU.L000_設計書No = 2
                R146FU.L001_カウントNo = 99999
                R146FU.L002_親No = 7
                R146FU.L003_行 = 1
                R146FU.L004_0階層1明細 = 1

                R146FU.A006_区分 = "V"
                R146FU.A007_標準ユーザー = "0"
                R146FU.A010_内訳表ID = "10000000"

                c_結果.Add(R146FU)

                '県判定
                Dim 佐賀県判定 As Boolean = False
                Dim 県コード As List(Of String) = New List(Of String)
                Dim cls単価 As New ViewModel_Tanka
                ' ProKubu 10 turns off the prefecture filter. Any other value asks get単価権限内の県 to
                ' set the flag and fill 県コード with the codes the user may see.
                Select Case Global_Protect.ProKubu
                    Case 10
                        佐賀県判定 = True
                    Case Else
                        cls単価.get単価権限内の県(佐賀県判定, 県コード)
                End Select

                If blnデバッグ Then System.IO.File.AppendAllText("CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log", vbTab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & " Get_clt発注者マスター 2 ," & Environment.NewLine, enc)
                ' A single Tanka view model created for the standard pass and reused for every
                ' entry's district lookup.
                Dim clsTanka As New ViewModel_Tanka
                ' Nested linear search: for each tree row the first header whose L000 equals the
                ' tree row's A010 is used, and tree rows with no match add nothing.
                For Each r古 In c_結果
                    Dim r_価格単価IF As DataSet_Hyoujyun.T130Row = Nothing
                    For Each r新 In c_l130s
                        If r新.L000_設計書No = r古.A010_内訳表ID Then
                            r_価格単価IF = r新
                            Exit For
                        End If
                    Next
                    If r_価格単価IF IsNot Nothing Then
                        Dim r発注者マスター As row_HaccyuusyaMaster
                        '権限以外が表示されない制御
                        If 佐賀県判定 = False Then
                            ' Header 10000000 is never filtered. Other IDs longer than three
                            ' characters are kept only if their second and third characters are in
                            ' 県コード, so ID 1234567 is checked as "23". IDs of three characters or
                            ' fewer always pass.
                            Select Case r_価格単価IF.L000_設計書No.ToString
                                Case "10000000"
                                Case Else
                                    If r_価格単価IF.L000_設計書No.ToString.Length > 3 Then
                                        If 県コード.Contains(r_価格単価IF.L000_設計書No.ToString.Substring(1, 2)) = False Then
                                            ' Continue For moves on to the next tree row, so the
                                            ' entry is never added.
                                            Continue For
                                        End If
                                    End If
                            End Select
                        End If

                        r発注者マスター = New row_HaccyuusyaMaster
                        r発注者マスター.ID = r_価格単価IF.L000_設計書No.ToString
                        ' 自動採用 is True only when L001 is exactly 1; a null or any other value
                        ' gives False.
                        If r_価格単価IF.IsL001_初期値設定_元設計書NoNull = False Then
                            If r_価格単価IF.L001_初期値設定_元設計書No = 1 Then
                                r発注者マスター.自動採用 = True
                            Else
                                r発注者マスター.自動採用 = False
                            End If
                        Else
                            r発注者マスター.自動採用 = False
                        End If

                        If r_価格単価IF.IsA008_初期値名称Null = False Then
                            r発注者マスター.Name = r_価格単価IF.A008_初期値名称
                        End If

                        If r_価格単価IF.IsA025_発注者名Null = False Then
                            r発注者マスター.工事情報_発注者名 = r_価格単価IF.A025_発注者名
                        End If

                        If r_価格単価IF.IsD016_更新日Null = False Then
                            r発注者マスター.更新日 = r_価格単価IF.D016_更新日
                        End If

                        If r_価格単価IF.IsM010_備考_表紙Null = False Then
                            r発注者マスター.Memo = r_価格単価IF.M010_備考_表紙
                        End If

                        ' A new DalviLin for each entry; every PrmGet below takes a stored text
                        ' column and a key name, and its result is stored as is.
                        Dim c文字列分割 As New FenleTra.Common.ObraNex.DalviLin

                        If r_価格単価IF.IsM015_M_予備1Null = False Then
                            Dim temp As String = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "帳票パターン")
                            ' Values of five or more characters lose their first three characters
                            ' to become the form pattern ID. An ID starting with "標準" is marked
                            ' standard ("0"), anything else user ("Z").
                            If temp.Length > 4 Then
                                r発注者マスター.帳票パターン_ID = temp.Substring(3)
                                If r発注者マスター.帳票パターン_ID.StartsWith("標準") Then
                                    r発注者マスター.帳票パターン_標準ユーザー = "0"
                                Else
                                    r発注者マスター.帳票パターン_標準ユーザー = "Z"
                                End If
                            End If

                            r発注者マスター.帳票パターン_ルール = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "帳票パターン_ルール")
                            r発注者マスター.発注者名_発注データ = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "発注者名_発注データ")
                            r発注者マスター.発注者名_施工Ｐ様式 = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "発注者名_施工Ｐ様式")
                            r発注者マスター.発注者名_施工Ｐ計算 = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "発注者名_施工Ｐ計算")
                        End If

                        If r_価格単価IF.IsM900_M_予備2Null = False Then
                            r発注者マスター.Bikou = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "発注者備考")
                            r発注者マスター.KeyWord = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "絞込キーワード")

                            Dim temp As String = ""

                            '### PDF読込定義_標準ユーザー,PDF読込定義_ID
                            temp = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "PDF読込定義")
                            ' From a value such as "(Z)12:名称", character two gives the marker "Z",
                            ' and the text after the third character, "12:名称", splits on ":" into
                            ' ID "12" and name "名称". Without exactly one colon the whole tail
                            ' becomes the ID and the name stays unset.
                            If temp.Length > 4 Then
                                r発注者マスター.PDF読込定義_標準ユーザー = temp.Substring(1, 1)
                                Dim c名称 As String() = temp.Substring(3).Split(":")
                                If c名称.Length = 2 Then
                                    r発注者マスター.PDF読込定義_ID = c名称(0)
                                    r発注者マスター.PDF読込定義_名称 = c名称(1)
                                Else
                                    r発注者マスター.PDF読込定義_ID = temp.Substring(3)
                                End If
                            End If

                            r発注者マスター.PDF読込定義_ルール = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "PDF読込定義_ルール")
                            r発注者マスター.表示設定 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "表示設定")
                            r発注者マスター.表示設定_ルール = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "表示設定_ルール")
                            r発注者マスター.表示するフラグ = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "表示するフラグ")
                            r発注者マスター.事業区分_L023 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "事業区分_L023")
                            r発注者マスター.事業区分_L024 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "事業区分_L024")
                            r発注者マスター.特殊設定 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "特殊設定")
                            r発注者マスター.パラメータセンタ設定 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "パラメータセンタ設定")
                        End If

                        ' The detail-display flag comes from the tree row, not from the header
                        ' row.
                        If r古.IsM900_M_予備1Null = False Then
                            r発注者マスター.明細表示する = c文字列分割.PrmGet(r古.M900_M_予備1, "明細表示する")
                        End If

                        ' Hierarchy fields come from the tree row, and "0" marks this entry as
                        ' part of the standard tree; the user pass sets "Z" instead.
                        r発注者マスター.Kaisou_HyoujyunUser = "0"
                        r発注者マスター.Kaisou_ID = r古.L001_カウントNo
                        r発注者マスター.Kaisou_ParentID = r古.L002_親No
                        r発注者マスター.Kaisou_Order = r古.L003_行
                        ' Null Kubun, HyoujyunUser and Type columns become a single space rather
                        ' than staying unset.
                        If r古.IsA006_区分Null Then
                            r発注者マスター.Kubun = " "
                        Else
                            r発注者マスター.Kubun = r古.A006_区分
                        End If
                        If r古.IsA007_標準ユーザーNull Then
                            r発注者マスター.HyoujyunUser = " "
                        Else
                            r発注者マスター.HyoujyunUser = r古.A007_標準ユーザー
                        End If
                        If r古.IsA008_TypeNull Then
                            r発注者マスター.Type = " "
                        Else
                            r発注者マスター.Type = r古.A008_Type
                        End If

                        Dim r定価調書区分 As DataSet_Hyoujyun.T131Row = Nothing
                        ' Loads the T131 detail row with the entry's ID and 0 as key. In this
                        ' standard pass an entry is added to the list only when this row is found.
                        If _dm_Hyoujyun.GetRow_T131_L000_L001(_dsHyoujyun, r定価調書区分, r発注者マスター.ID, 0) = True Then
                            If r定価調書区分.IsA040_A_予備7Null = False Then
                                r発注者マスター.歩掛年度 = r定価調書区分.A040_A_予備7
                            End If
                            If r定価調書区分.IsA041_A_予備8Null = False Then
                                r発注者マスター.歩掛年度ルール = r定価調書区分.A041_A_予備8
                            End If
                            If r定価調書区分.IsI055_I_予備1Null = False Then
                                r発注者マスター.基準優先順 = r定価調書区分.I055_I_予備1
                            End If

                            If r定価調書区分.IsM035_M_予備8Null = False Then
#Region "地域の歩掛のみ"
                                r発注者マスター.地区コード = r定価調書区分.M035_M_予備8
                                ' 地区コード holds codes separated by ";". Names of matching districts
                                ' are joined in the order GetList_TankaName_最新地区のみ returns them,
                                ' each followed by ";", so codes "01;05" can give "NameA;NameB;".
                                Dim c地区コード As String() = r発注者マスター.地区コード.Split(";")

                                Dim kse = From row In clsTanka.GetList_TankaName_最新地区のみ
                                          Where c地区コード.Contains(row.ChikuCode)
                                For Each r単価 In kse.ToList
                                    r発注者マスター.地区_マスター表示用文字 &= r単価.ChikuName & ";"
                                Next
#End Region
                            End If

                            If r定価調書区分.IsM900_M_予備9Null = False Then
                                r発注者マスター.部局名 = c文字列分割.PrmGet(r定価調書区分.M900_M_予備9, "発注者_部局名")
                                r発注者マスター.経費区分_絞込キーワード_ルール = c文字列分割.PrmGet(r定価調書区分.M900_M_予備9, "経費区分_絞込キーワード_ルール")
                                r発注者マスター.歩掛年月ルール = c文字列分割.PrmGet(r定価調書区分.M900_M_予備9, "歩掛年月ルール")
                            End If

                            Dim cls単価設定 As New ViewModel_単価詳細設定

                            '### 標準ユーザー
                            For i = 0 To 19
                                Dim temp As String = cls単価設定.TankaSyousaiSettei_Hyoujyun_KisoTanka_IsNull(i, r定価調書区分)

                                If String.IsNullOrEmpty(temp) = False Then
                                    cls単価.Get_HaccyuusyaMaster_Tanka(c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率, temp)

                                    ' The Boolean returned by SetRow is not used; the slot is
                                    ' written either way.
                                    If cls単価.SetRow_HaccyuusyaMaster_Kiso(r発注者マスター, i, c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率) Then
                                    End If
                                Else
                                    ' Resetting to -1 keeps the previous slot's design number from
                                    ' reaching this empty slot, while the rate variables keep
                                    ' their old values and blanks are passed in their place.
                                    c設計書No = -1
                                    cls単価.SetRow_HaccyuusyaMaster_Kiso(r発注者マスター, i, c設計書No, "", "", "", "", "")
                                End If
                            Next i

                            '### 標準ユーザー
                            For i = 0 To 9
                                Dim temp As String = cls単価設定.TankaSyousaiSettei_Hyoujyun_SonryouTanka_IsNull(i, r定価調書区分)

                                If String.IsNullOrEmpty(temp) = False Then
                                    cls単価.Get_HaccyuusyaMaster_Tanka(c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率, temp)

                                    If cls単価.SetRow_HaccyuusyaMaster_Sonryou(r発注者マスター, i, c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率) Then
                                    End If
                                Else
                                    c設計書No = -1
                                    cls単価.SetRow_HaccyuusyaMaster_Sonryou(r発注者マスター, i, c設計書No, "", "", "", "", "")
                                End If
                            Next

                            If r定価調書区分.IsA042_A_予備9Null = False Then
                                Dim temp As String = r定価調書区分.A042_A_予備9
                                ' A042 holds a marker in its second character and the
                                ' calculation-setting ID from its fourth. Padding to three
                                ' characters keeps both Substring calls in range: "AB" becomes "AB
                                ' ", so the marker is "B" and the ID is empty.
                                If temp.Length < 3 Then temp = temp.PadRight(3)
                                r発注者マスター.KeisanSetteiID = temp.Substring(3)
                                r発注者マスター.KeisanSetteiHyoujyunUser = temp.Substring(1, 1)

                                ' The marker picks the table that supplies the setting name,
                                ' standard T130 for "0" and user T230 for "Z"; any other marker
                                ' leaves KeisanSetteiName unset.
                                Select Case r発注者マスター.KeisanSetteiHyoujyunUser
                                    Case "0"
                                        Dim c設定 As New List(Of DataSet_Hyoujyun.T130Row)
                                        Dim int名称排他ID As Integer
                                        ' Headers 1 to 99999 are loaded for every entry, and the
                                        ' name is looked up only when the ID parses as an Int32,
                                        ' so an empty or non-numeric ID leaves the name unset.
                                        If _dm_Hyoujyun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyoujyun, c設定, 1, 99999) = True AndAlso Int32.TryParse(r発注者マスター.KeisanSetteiID, int名称排他ID) = True Then
                                            Dim r名称 As DataSet_Hyoujyun.T130Row = c設定.Where(Function(c) c.L000_設計書No = r発注者マスター.KeisanSetteiID).FirstOrDefault
                                            If r名称 Is Nothing = False Then
                                                r発注者マスター.KeisanSetteiName = r名称.A008_初期値名称
                                            End If
                                        End If
                                    Case "Z"
                                        Dim c設定 As New List(Of DataSet_User.T230Row)
                                        Dim int名称排他ID As Integer
                                        If _dm_User.GetList_T230_AND_OVER_L000_UNDER_L000(_dsUser, c設定, 1, 99999) = True AndAlso Int32.TryParse(r発注者マスター.KeisanSetteiID, int名称排他ID) = True Then
                                            Dim r名称 As DataSet_User.T230Row = c設定.Where(Function(c) c.L000_設計書No = r発注者マスター.KeisanSetteiID).FirstOrDefault
                                            If r名称 Is Nothing = False Then
                                                r発注者マスター.KeisanSetteiName = r名称.A008_初期値名称
                                            End If
                                        End If
                                End Select
                            End If

                            If r定価調書区分.IsA043_A_予備10Null = False Then
                                r発注者マスター.KeisanSetteiRule = r定価調書区分.A043_A_予備10
                            End If


                            Dim r需要費区分 As New Row_KeihikubunMaster

                            ' The expense category comes from the standard detail row; it is
                            ' copied only when the lookup returns True.
                            If cls経費率.getRow_KeihikubunMaster_From_HaccyusyaMaster_標準(r需要費区分, r定価調書区分) = True Then
                                ' A failure while copying the category fields is shown in a
                                ' message box and does not stop the method; the entry is still
                                ' added with whatever was copied before the error.
                                Try
                                    r発注者マスター.KeihiKubunKaisouID = r需要費区分.Kaisou_ID
                                    r発注者マスター.KeihiKubunKaisouHyoujyunUser = r需要費区分.Kaisou_HyoujyunUser
                                    r発注者マスター.KeihiKubunID = r需要費区分.ID
                                    r発注者マスター.KeihiKubunName = r需要費区分.Name
                                    r発注者マスター.KeihiKubunKubun = r需要費区分.Kubun
                                    r発注者マスター.KeihiKubunHyoujyunUser = r需要費区分.HyoujyunUser
                                    r発注者マスター.KeihiKubunType = r需要費区分.Type
                                    r発注者マスター.KeihiKubunRule = r需要費区分.Rule
                                Catch ex As Exception
                                    MessageBox.Show(ex.ToString)
                                End Try
                            End If
                            _clt発注者マスター.Add(r発注者マスター)
                        End If
                    End If
                Next
                ' Second debug trace, logged once the standard pass is done.
                If blnデバッグ Then System.IO.File.AppendAllText("CT" & Weekday(Today, FirstDayOfWeek.Sunday).ToString & ".log", vbTab & Now.ToString("yyyy/MM/dd HH:mm:ss:") & Now.Millisecond & " Get_clt発注者マスター 2 ," & Environment.NewLine, enc)
            End If
            'ここから ユーザー設定
            Dim c_l230s As New List(Of DataSet_User.T230Row) '計算元設計書No(元データでは設計書No)
            ' The user pass runs only if the T230 header load returns True, and it runs whether or
            ' not the standard pass found anything.
            If _dm_User.GetList_T230_AND_OVER_L000(_dsUser, c_l230s, 10000000) = True Then
                'ユーザー設定
                Dim c_結果 As List(Of DataSet_User.T246Row) '計算元設計書No
                ' The same filter as the standard tree, but within a parent rows are ordered by
                ' L003 descending.
                c_結果 = _dsUser.T246.
                                Where(Function(c) c.L004_0階層1明細 = 1 AndAlso Not c.IsA010_内訳表IDNull).
                                OrderBy(Function(c) c.L002_親No).
                                ThenByDescending(Function(c) c.L003_行).ToList

                For Each r古 In c_結果
                    ' Declared as Object so one variable can hold either a T130 or a T230 row; the
                    ' member calls below are resolved by late binding and rely on both row types
                    ' having the same column names.
                    Dim r_価格単価IF As Object = Nothing  '<- 注意 請負業者マスターとユーザー設定は別物
                    '### 標準ユーザー
                    If r古.A007_標準ユーザー = "0" Then
                        r_価格単価IF = c_l130s.Where(Function(c) c.L000_設計書No = r古.A010_内訳表ID).FirstOrDefault  '<- 注意 請負業者マスターとユーザー設定は別物
                        '### ユーザー設定
                    ElseIf r古.A007_標準ユーザー = "Z" Then
                        r_価格単価IF = c_l230s.Where(Function(c) c.L000_設計書No = r古.A010_内訳表ID).FirstOrDefault  '<- 注意 請負業者マスターとユーザー設定は別物
                    End If
                    If r_価格単価IF Is Nothing = False Then
                        Dim r発注者マスター As New row_HaccyuusyaMaster
                        ' The copying below matches the standard pass; this pass has no prefecture
                        ' filter.
                        r発注者マスター.ID = r_価格単価IF.L000_設計書No.ToString
                        If r_価格単価IF.IsL001_初期値設定_元設計書NoNull = False Then
                            If r_価格単価IF.L001_初期値設定_元設計書No = 1 Then
                                r発注者マスター.自動採用 = True
                            Else
                                r発注者マスター.自動採用 = False
                            End If
                        Else
                            r発注者マスター.自動採用 = False
                        End If
                        If r_価格単価IF.IsA008_初期値名称Null = False Then
                            r発注者マスター.Name = r_価格単価IF.A008_初期値名称
                        End If

                        If r_価格単価IF.IsA025_発注者名Null = False Then
                            r発注者マスター.工事情報_発注者名 = r_価格単価IF.A025_発注者名
                        End If

                        If r_価格単価IF.IsD016_更新日Null = False Then
                            r発注者マスター.更新日 = r_価格単価IF.D016_更新日
                        End If

                        Dim c文字列分割 As New FenleTra.Common.ObraNex.DalviLin
                        If r_価格単価IF.IsM010_備考_表紙Null = False Then
                            r発注者マスター.Memo = r_価格単価IF.M010_備考_表紙
                        End If

                        If r_価格単価IF.IsM015_M_予備1Null = False Then
                            Dim temp As String = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "帳票パターン")
                            If temp.Length > 4 Then
                                r発注者マスター.帳票パターン_ID = temp.Substring(3)
                                If r発注者マスター.帳票パターン_ID.StartsWith("標準") Then
                                    r発注者マスター.帳票パターン_標準ユーザー = "0"
                                Else
                                    r発注者マスター.帳票パターン_標準ユーザー = "Z"
                                End If
                            End If

                            r発注者マスター.帳票パターン_ルール = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "帳票パターン_ルール")
                            r発注者マスター.発注者名_発注データ = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "発注者名_発注データ")
                            r発注者マスター.発注者名_施工Ｐ様式 = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "発注者名_施工Ｐ様式")
                            r発注者マスター.発注者名_施工Ｐ計算 = c文字列分割.PrmGet(r_価格単価IF.M015_M_予備1, "発注者名_施工Ｐ計算")
                        End If

                        If r_価格単価IF.IsM900_M_予備2Null = False Then
                            r発注者マスター.Bikou = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "発注者備考")
                            r発注者マスター.KeyWord = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "絞込キーワード")

                            Dim temp As String = ""

                            '### PDF読込定義_標準ユーザー,PDF読込定義_ID
                            temp = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "PDF読込定義")
                            If temp.Length > 4 Then
                                r発注者マスター.PDF読込定義_標準ユーザー = temp.Substring(1, 1)
                                Dim c名称 As String() = temp.Substring(3).Split(":")
                                If c名称.Length = 2 Then
                                    r発注者マスター.PDF読込定義_ID = c名称(0)
                                    r発注者マスター.PDF読込定義_名称 = c名称(1)
                                Else
                                    r発注者マスター.PDF読込定義_ID = temp.Substring(3)
                                End If
                            End If

                            r発注者マスター.PDF読込定義_ルール = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "PDF読込定義_ルール")
                            r発注者マスター.表示設定 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "表示設定")
                            r発注者マスター.表示設定_ルール = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "表示設定_ルール")
                            r発注者マスター.表示するフラグ = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "表示するフラグ")
                            r発注者マスター.事業区分_L023 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "事業区分_L023")
                            r発注者マスター.事業区分_L024 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "事業区分_L024")
                            r発注者マスター.特殊設定 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "特殊設定")
                            r発注者マスター.パラメータセンタ設定 = c文字列分割.PrmGet(r_価格単価IF.M900_M_予備2, "パラメータセンタ設定")
                        End If

                        If r古.IsM900_M_予備1Null = False Then
                            r発注者マスター.明細表示する = c文字列分割.PrmGet(r古.M900_M_予備1, "明細表示する")
                        End If

                        ' "Z" marks this entry as part of the user tree.
                        r発注者マスター.Kaisou_HyoujyunUser = "Z"
                        r発注者マスター.Kaisou_ID = r古.L001_カウントNo
                        r発注者マスター.Kaisou_ParentID = r古.L002_親No
                        r発注者マスター.Kaisou_Order = r古.L003_行
                        If r古.IsA006_区分Null Then
                            r発注者マスター.Kubun = " "
                        Else
                            r発注者マスター.Kubun = r古.A006_区分
                        End If
                        If r古.IsA007_標準ユーザーNull Then
                            r発注者マスター.HyoujyunUser = " "
                        Else
                            r発注者マスター.HyoujyunUser = r古.A007_標準ユーザー
                        End If
                        If r古.IsA008_TypeNull Then
                            r発注者マスター.Type = " "
                        Else
                            r発注者マスター.Type = r古.A008_Type
                        End If

                        Dim r定価調書区分 As DataSet_User.T231Row = Nothing
                        ' Detail row from the user table T231, with the same ID and 0 key as the
                        ' standard pass.
                        If _dm_User.GetRow_T231_L000_L001(_dsUser, r定価調書区分, r発注者マスター.ID, 0) = True Then
                            If r定価調書区分.IsA040_A_予備7Null = False Then
                                r発注者マスター.歩掛年度 = r定価調書区分.A040_A_予備7
                            End If
                            If r定価調書区分.IsA041_A_予備8Null = False Then
                                r発注者マスター.歩掛年度ルール = r定価調書区分.A041_A_予備8
                            End If
                            If r定価調書区分.IsI055_I_予備1Null = False Then
                                r発注者マスター.基準優先順 = r定価調書区分.I055_I_予備1
                            End If

                            If r定価調書区分.IsM035_M_予備8Null = False Then
                                r発注者マスター.地区コード = r定価調書区分.M035_M_予備8
                                ' Unlike the standard pass, a new Tanka view model is created for
                                ' each entry here.
                                Dim cls地区単価 As New ViewModel_Tanka

                                Dim c地区コード As String() = r発注者マスター.地区コード.Split(";")

                                Dim kse = From data In cls地区単価.GetList_TankaName_最新地区のみ
                                          Where c地区コード.Contains(data.ChikuCode)
                                For Each r単価 In kse.ToList
                                    r発注者マスター.地区_マスター表示用文字 &= r単価.ChikuName & ";"
                                Next
                            End If

                            If r定価調書区分.IsM900_M_予備9Null = False Then
                                r発注者マスター.部局名 = c文字列分割.PrmGet(r定価調書区分.M900_M_予備9, "発注者_部局名")
                                r発注者マスター.経費区分_絞込キーワード_ルール = c文字列分割.PrmGet(r定価調書区分.M900_M_予備9, "経費区分_絞込キーワード_ルール")
                                r発注者マスター.歩掛年月ルール = c文字列分割.PrmGet(r定価調書区分.M900_M_予備9, "歩掛年月ルール")
                            End If

                            ' A new Tanka and price-setting view model for each entry; the rate
                            ' holders from the top of the method are still shared.
                            Dim cls単価 As New ViewModel_Tanka
                            Dim cls単価設定 As New ViewModel_単価詳細設定
                            '### ユーザー設定
                            For i = 0 To 19
                                ' Same twenty-slot logic as the standard pass, but the slot
                                ' strings are read from the user detail row.
                                Dim temp As String = cls単価設定.TankaSyousaiSettei_User_KisoTanka_IsNull(i, r定価調書区分)

                                If String.IsNullOrEmpty(temp) = False Then
                                    cls単価.Get_HaccyuusyaMaster_Tanka(c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率, temp)

                                    If cls単価.SetRow_HaccyuusyaMaster_Kiso(r発注者マスター, i, c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率) Then
                                    End If
                                Else
                                    c設計書No = -1
                                    cls単価.SetRow_HaccyuusyaMaster_Kiso(r発注者マスター, i, c設計書No, "", "", "", "", "")
                                End If
                            Next i

                            '### ユーザー設定
                            For i = 0 To 9
                                Dim temp As String = cls単価設定.TankaSyousaiSettei_User_SonryouTanka_IsNull(i, r定価調書区分)

                                If String.IsNullOrEmpty(temp) = False Then
                                    cls単価.Get_HaccyuusyaMaster_Tanka(c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率, temp)

                                    If cls単価.SetRow_HaccyuusyaMaster_Sonryou(r発注者マスター, i, c設計書No, c金額率, c時間率, c鋼橋架設率, c時刷率, c入力率) Then
                                    End If
                                Else
                                    c設計書No = -1
                                    cls単価.SetRow_HaccyuusyaMaster_Sonryou(r発注者マスター, i, c設計書No, "", "", "", "", "")
                                End If
                            Next

                            If r定価調書区分.IsA042_A_予備9Null = False Then
                                Dim temp As String = r定価調書区分.A042_A_予備9
                                If temp.Length < 3 Then temp = temp.PadRight(3)
                                ' Same marker and ID split as the standard pass. The name can
                                ' still come from either the standard or the user headers,
                                ' depending on the marker.
                                r発注者マスター.KeisanSetteiID = temp.Substring(3)
                                r発注者マスター.KeisanSetteiHyoujyunUser = temp.Substring(1, 1)

                                Select Case r発注者マスター.KeisanSetteiHyoujyunUser
                                    Case "0"
                                        Dim c設定 As New List(Of DataSet_Hyoujyun.T130Row)
                                        Dim int名称排他ID As Integer
                                        If _dm_Hyoujyun.GetList_T130_AND_OVER_L000_UNDER_L000(_dsHyoujyun, c設定, 1, 99999) = True AndAlso Int32.TryParse(r発注者マスター.KeisanSetteiID, int名称排他ID) = True Then
                                            Dim r名称 As DataSet_Hyoujyun.T130Row = c設定.Where(Function(c) c.L000_設計書No = r発注者マスター.KeisanSetteiID).FirstOrDefault
                                            If r名称 Is Nothing = False Then
                                                r発注者マスター.KeisanSetteiName = r名称.A008_初期値名称
                                            End If
                                        End If
                                    Case "Z"
                                        Dim c設定 As New List(Of DataSet_User.T230Row)
                                        Dim int名称排他ID As Integer
                                        If _dm_User.GetList_T230_AND_OVER_L000_UNDER_L000(_dsUser, c設定, 1, 99999) = True AndAlso Int32.TryParse(r発注者マスター.KeisanSetteiID, int名称排他ID) = True Then
                                            Dim r名称 As DataSet_User.T230Row = c設定.Where(Function(c) c.L000_設計書No = r発注者マスター.KeisanSetteiID).FirstOrDefault
                                            If r名称 Is Nothing = False Then
                                                r発注者マスター.KeisanSetteiName = r名称.A008_初期値名称
                                            End If
                                        End If
                                End Select
                            End If

                            If r定価調書区分.IsA043_A_予備10Null = False Then
                                r発注者マスター.KeisanSetteiRule = r定価調書区分.A043_A_予備10
                            End If

                            Dim r需要費区分 As New Row_KeihikubunMaster
                            ' Expense category resolved through the user variant of the lookup.
                            If cls経費率.getRow_KeihikubunMaster_From_HaccyusyaMaster_ユーザー(r需要費区分, r定価調書区分) = True Then
                                Try
                                    r発注者マスター.KeihiKubunKaisouID = r需要費区分.Kaisou_ID
                                    r発注者マスター.KeihiKubunKaisouHyoujyunUser = r需要費区分.Kaisou_HyoujyunUser
                                    r発注者マスター.KeihiKubunID = r需要費区分.ID
                                    r発注者マスター.KeihiKubunName = r需要費区分.Name
                                    r発注者マスター.KeihiKubunKubun = r需要費区分.Kubun
                                    r発注者マスター.KeihiKubunHyoujyunUser = r需要費区分.HyoujyunUser
                                    r発注者マスター.KeihiKubunType = r需要費区分.Type
                                    r発注者マスター.KeihiKubunRule = r需要費区分.Rule
                                Catch ex As Exception
                                    MessageBox.Show(ex.ToString)
                                End Try
                            End If
                        End If
                        ' In the user pass the entry is added even when no T231 row was found, so
                        ' it may carry only the header and tree fields.
                        _clt発注者マスター.Add(r発注者マスター)
                    End If
                Next
            End If
            ' Runs only after both passes finish without an exception.
            set特殊設定()
            Return True
        Catch ex As Exception
            ' Only the message is logged. Entries added before the failure stay in _clt発注者マスター and
            ' set特殊設定 is not run.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, Global_MyEventLog.EventID_一般.エラー)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, Global_MyEventLog.EventID_一般.エラー)

            Return False
        End Try
    End Function
End Class
