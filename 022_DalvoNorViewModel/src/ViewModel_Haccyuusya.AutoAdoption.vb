Option Strict Off
Imports System.ComponentModel
Imports DalvoNor.Model
Imports DalvoNor.Model.T246_ユーザー設定
Imports DalvoNor.ViewModel.CommandParameter
Imports Microsoft.Win32
Imports System.Windows
Imports System.Windows.Controls
Imports FenleTra
Imports FenleTra.Common.ObraNex
Imports FenleTra.Protection
Imports FenleTra.WPF
Imports FenleTra.WPF.Behaviors
Imports FenleTra.WPF.Collections
Imports FenleTra.WPF.Commands
Imports GrapeCity.Windows.SpreadGrid


Partial Public Class ViewModel_Haccyuusya

#Region "Partial : 自動採用ロジック"
    ''' <summary>
    ''' Writes one edited property of a client-master grid item back to its DataSet rows. T146 or
    ''' T246 holds the hierarchy parent, T130 or T230 the design-document settings, and T131 or T231
    ''' the initial values, unit prices and rules. HyoujyunUser "0" selects the standard tables and
    ''' "Z" the user tables. This handler only assigns row columns. Nothing already written is
    ''' rolled back if a later step throws.
    ''' </summary>
    Private Sub _HaccyuusyaMaster_ItemPropertyChanged(sender As Object, args As ItemPropertyChangedEventArgs)
        ' Everything after the detach sits inside this Try, so a failure at any later step reaches
        ' the Catch, which re-attaches the handler inline. The normal path re-attaches through the
        ' dispatcher at the end instead, and the invalid-marker path re-attaches just before its
        ' Exit Sub. All three paths therefore leave the collection subscribed again.
        Try
            ' ------------------------------------------------------------------------------------
            ' ※ ここでFilterをかけると、
            '    LostFocus時、フォーカスしていた行がグリッドの再描画後も（フィルター内容に関わらず）
            '    選択されてしまうので、かけてはいけない。
            ' ------------------------------------------------------------------------------------

            RemoveHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged

            ' The handler was detached just above, so the property assignments below on this item
            ' and on other items in _clt発注者マスター do not recurse into it. A cast failure here, like
            ' any other exception, goes to the Catch.
            Dim D As row_HaccyuusyaMaster = CType(args.Item, row_HaccyuusyaMaster)

            ' This 0 is passed as the second key when looking up the initial-value row in T131 or
            ' T231.
            Dim roFilter = 0

            ' The standard-side data manager is built for each call from CS_Hyoujyun. The user
            ' side uses the shared _dm_User field.
            Dim dm = New DataManager_Hyoujyun(Global_Variable.CS_Hyoujyun)

            ' Several settings share one memo column as "key=value" entries. Each write hands
            ' PrmSet the column's current text and one "key=value" string, and its result replaces
            ' the whole column.
            Dim clsjj = New FenleTra.Common.ObraNex.DalviLin
            '------------------------------------------------------------------------------------
            ' 標準(ユーザー)
            '------------------------------------------------------------------------------------
            Dim row_T246 As DataSet_User.T246Row
            ' VB starts reference-type locals as Nothing. Only the lookup for the chosen side
            ' runs, so the variable for the other side stays Nothing, and the Nothing tests below
            ' rely on this.
            Dim row_T146 As DataSet_Hyoujyun.T146Row
            ' Any marker other than "0" or "Z" stops here before any row is touched. Because of
            ' this, every later Else branch means "Z".
            Select Case D.HyoujyunUser
                ' The standard side looks up T146 through the per-call dm with 2 and D.ID as keys.
                ' D.ID is passed here without CInt, unlike the design-document and initial-value
                ' lookups further down, so any conversion it needs is implicit under Option Strict
                ' Off.
                Case "0"
                    ' The Boolean result is not used. Whether a row was found is judged afterwards
                    ' by checking the row variable against Nothing.
                    If dm.GetRow_T146_L000_A010(_dsHyoujyun, row_T146, 2, D.ID) Then
                    End If
                ' The user side makes the same lookup in T246 through the shared fields _dm_User
                ' and _dsUser, not through a manager built for this call.
                Case "Z"
                    If _dm_User.GetRow_T246_L000_A010(_dsUser, row_T246, 2, D.ID) Then
                    End If
                ' An empty or Nothing marker also lands here, because it equals neither "0" nor
                ' "Z".
                Case Else
                    ' MessageBox.Show blocks until the user closes the box. Until then the handler
                    ' stays detached, so any change notification the collection raises in the
                    ' meantime is not handled.
                    MessageBox.Show("0/Z 以外の「標準/ユーザー」が設定されています。 更新できません。")
                    ' This path exits before the queued re-attach at the end of the Try, so the
                    ' handler is re-attached here, inline. Without this line, later edits to the
                    ' grid would no longer be written back to the rows.
                    AddHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged
                    Exit Sub
            End Select
            ' Only one of the two rows can be set, since only one branch above ran. If no
            ' hierarchy row is found, the parent is not written, but the steps below still run.
            If row_T146 IsNot Nothing Or row_T246 IsNot Nothing Then
                ' The hierarchy-level cases are chosen by property name. Any other name passes on
                ' to the design-document block below, so one change can go through several of the
                ' Select blocks in this handler, and each block ignores the names it does not
                ' list.
                Select Case DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName
                    ' This case is only reached when a hierarchy row exists. For an item with no
                    ' T146 or T246 row, changing the marker gives no message at all.
                    Case "HyoujyunUser"
                        ' Only a message is shown. The grid value is not reverted here and nothing
                        ' is written for it.
                        MessageBox.Show("「標準ユーザー」は編集不可。")
                    ' The marker test picks the same side as the lookup above, so the row written
                    ' here is the one that is not Nothing.
                    Case "Kaisou_ParentID"
                        If D.HyoujyunUser = "0" Then
                            ' If Kaisou_ParentID cannot be converted to an Integer, CInt throws
                            ' and control goes to the Catch. In that case nothing further is
                            ' written for this change.
                            row_T146.L002_親No = CInt(D.Kaisou_ParentID)
                        Else
                            row_T246.L002_親No = CInt(D.Kaisou_ParentID)
                        End If
                End Select
            End If

            ' The design-document rows are fetched for every change, whether or not the hierarchy
            ' row was found above.
            Dim row_T130 As DataSet_Hyoujyun.T130Row = Nothing
            Dim row_T230 As DataSet_User.T230Row = Nothing
            If D.HyoujyunUser = "0" Then
                ' Here the ID goes through CInt. A non-numeric ID throws at this point and ends
                ' the run in the Catch, after any hierarchy write above has already been made.
                If dm.GetRow_T130_L000(_dsHyoujyun, row_T130, CInt(D.ID)) Then
                End If
            Else
                ' The user-side call is not wrapped in an If. As on the standard side, only the
                ' row variable is checked afterwards.
                _dm_User.GetRow_T230_L000(_dsUser, row_T230, CInt(D.ID))
            End If
            ' If there is no design-document row, this whole block is skipped, including the
            ' update date.
            If row_T130 IsNot Nothing Or row_T230 IsNot Nothing Then
                ' Any change to an item that has a design-document row stamps D016_更新日, including
                ' names that none of the cases below handle, such as the Kiso, Sonryou and rule
                ' properties. Those are written to the initial-value row further down.
                If D.HyoujyunUser = "0" Then
                    'ratioで更新時、現在のソート順に影響するのを避ける。
                    row_T130.D016_更新日 = Now
                Else
                    row_T230.D016_更新日 = Now
                End If
                ' The grid item's update date is kept equal to the one just written to the row.
                ' Every property change that reaches this point touches it, not only the ones
                ' handled below.
                CType(D, Row_Select_Base).更新日 = Now


                '----------------------------------
                '名前で分岐
                '----------------------------------
                Select Case DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName

                    ' ID is also the key used to look up the rows above, so the write goes to the
                    ' row found under the item's current ID.
                    Case "ID"
                        If D.HyoujyunUser = "0" Then
                            ' The lookup above already ran CInt on the same ID and would have
                            ' thrown on a bad value, so this conversion has in effect succeeded
                            ' once before it runs.
                            row_T130.L000_設計書No = CInt(D.ID)
                        Else
                            row_T230.L000_設計書No = CInt(D.ID)
                        End If
                    ' 自動採用 is kept on at most one item. Every other item is switched off, both in
                    ' the grid and in its stored L001_初期値設定_元設計書No, whether D is being switched on
                    ' or off.
                    Case "自動採用"
                        ' Items are matched by ID together with the standard/user marker, so an
                        ' item from the other table sharing D's ID is also switched off.
                        Dim vw = From p In _clt発注者マスター
                                 Where p.ID <> D.ID OrElse p.HyoujyunUser <> D.HyoujyunUser

                        ' ToList takes a snapshot first, so the loop does not walk the live query
                        ' while items in the collection are being changed.
                        For Each x In vw.ToList
                            ' Every matched item is cleared, including items whose flag is already
                            ' False. Each of them also gets one row lookup, so this loop costs one
                            ' lookup per other item in _clt発注者マスター.
                            x.自動採用 = False
                            ' The table is chosen by each other item's own marker, so one pass can
                            ' clear rows in both T130 and T230, even though D belongs to only one
                            ' of them.
                            If x.HyoujyunUser = "0" Then
                                ' The row variable is declared with = Nothing inside the loop
                                ' body, so it is reset on each iteration. A row found for one item
                                ' can never be reused for the next item when that item's lookup
                                ' finds nothing.
                                Dim row_T130x As DataSet_Hyoujyun.T130Row = Nothing
                                ' If the other item has no design-document row, only its grid flag
                                ' is cleared.
                                If dm.GetRow_T130_L000(_dsHyoujyun, row_T130x, CInt(x.ID)) Then
                                    ' 0 here is the off value of the same column that D's own flag
                                    ' is written to below. After the loop, D's row is the only one
                                    ' among the rows found that can hold 1.
                                    row_T130x.L001_初期値設定_元設計書No = 0
                                End If
                            Else
                                Dim row_T230x As DataSet_User.T230Row = Nothing
                                ' User items are looked up through _dm_User and _dsUser, the same
                                ' manager and data set that are used for D when D is a user item.
                                If _dm_User.GetRow_T230_L000(_dsUser, row_T230x, CInt(x.ID)) Then
                                    row_T230x.L001_初期値設定_元設計書No = 0
                                End If
                            End If
                        Next

                        ' The flag is stored as 1 when on and 0 when off.
                        Dim v As Integer
                        ' D is excluded from the loop, which only changed other items, so D.自動採用
                        ' still holds the value the user has just set.
                        If D.自動採用 Then
                            v = 1
                        Else
                            v = 0
                        End If
                        If D.HyoujyunUser = "0" Then
                            ' When D is switched off, this writes 0. The loop has cleared every
                            ' other item, so afterwards no item has 自動採用 on.
                            row_T130.L001_初期値設定_元設計書No = v
                        Else
                            row_T230.L001_初期値設定_元設計書No = v
                        End If
                    ' The memo text replaces M010_備考_表紙 as a whole. It is not merged as a
                    ' key=value entry the way the 予備 columns further down are.
                    Case "Memo"
                        If D.HyoujyunUser = "0" Then
                            row_T130.M010_備考_表紙 = CType(D, Row_Select_Base).Memo
                        Else
                            row_T230.M010_備考_表紙 = CType(D, Row_Select_Base).Memo
                        End If
                    ' The name replaces A008_初期値名称 as a whole. It is read through the
                    ' Row_Select_Base cast, like Memo.
                    Case "Name"
                        If D.HyoujyunUser = "0" Then
                            row_T130.A008_初期値名称 = CType(D, Row_Select_Base).Name
                        Else
                            row_T230.A008_初期値名称 = CType(D, Row_Select_Base).Name
                        End If
                    ' The client name is copied unchanged into A025_発注者名 of the design-document
                    ' row.
                    Case "工事情報_発注者名"
                        If D.HyoujyunUser = "0" Then
                            row_T130.A025_発注者名 = D.工事情報_発注者名
                        Else
                            row_T230.A025_発注者名 = D.工事情報_発注者名
                        End If
                    ' The six names here each edit one entry of M015_M_予備1. The column is read
                    ' once, inside this case, so each merge starts from the row's current text and
                    ' not from a value left over from an earlier call.
                    Case "帳票パターン_ID",
                        "帳票パターン_標準ユーザー",
                        "帳票パターン_ルール",
                        "発注者名_発注データ",
                        "発注者名_施工Ｐ様式",
                        "発注者名_施工Ｐ計算"
                        ' M015_M_予備1 holds the report-pattern and client-name entries. A null
                        ' column is read as an empty string so PrmSet always receives text.
                        Dim bikou As String
                        If D.HyoujyunUser = "0" Then
                            ' Reading a null column through a typed DataSet property throws
                            ' StrongTypingException, so the Is...Null test has to come before the
                            ' read.
                            If row_T130.IsM015_M_予備1Null Then
                                bikou = ""
                            Else
                                bikou = row_T130.M015_M_予備1
                            End If
                        Else
                            If row_T230.IsM015_M_予備1Null Then
                                bikou = ""
                            Else
                                bikou = row_T230.M015_M_予備1
                            End If
                        End If
                        ' Only the first inner case assigns s. The other cases build their entry
                        ' inline in the PrmSet call.
                        Dim s As String
                        ' There is an inner case for each of the six outer names, so every change
                        ' routed into this block writes exactly one entry.
                        Select Case DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName
                            Case "帳票パターン_ID",
                                "帳票パターン_標準ユーザー"
                                ' Both the ID and the standard/user change rebuild the same entry,
                                ' and only the ID goes into it. For example, ID "12" gives
                                ' "帳票パターン=   12" with three spaces. An empty ID stores the key
                                ' with no value.
                                s = "帳票パターン="
                                If Not String.IsNullOrEmpty(D.帳票パターン_ID) Then
                                    s &= "   " & D.帳票パターン_ID
                                End If
                                ' The bikou text that was merged came from the same table the
                                ' result is written to, so standard and user columns are never
                                ' mixed.
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M015_M_予備1 = clsjj.PrmSet(bikou, s)
                                Else
                                    row_T230.M015_M_予備1 = clsjj.PrmSet(bikou, s)
                                End If
                            ' The rule is appended after the key with +. A Nothing rule string is
                            ' joined as empty text, so the entry is stored as the bare key
                            ' "帳票パターン_ルール=".
                            Case "帳票パターン_ルール"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M015_M_予備1 = clsjj.PrmSet(bikou, "帳票パターン_ルール=" + D.帳票パターン_ルール)
                                Else
                                    row_T230.M015_M_予備1 = clsjj.PrmSet(bikou, "帳票パターン_ルール=" + D.帳票パターン_ルール)
                                End If
                            ' The three client-name settings use their property names as keys, so
                            ' each one is stored under its own entry in M015_M_予備1.
                            Case "発注者名_発注データ"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M015_M_予備1 = clsjj.PrmSet(bikou, "発注者名_発注データ=" + D.発注者名_発注データ)
                                Else
                                    row_T230.M015_M_予備1 = clsjj.PrmSet(bikou, "発注者名_発注データ=" + D.発注者名_発注データ)
                                End If
                            Case "発注者名_施工Ｐ様式"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M015_M_予備1 = clsjj.PrmSet(bikou, "発注者名_施工Ｐ様式=" + D.発注者名_施工Ｐ様式)
                                Else
                                    row_T230.M015_M_予備1 = clsjj.PrmSet(bikou, "発注者名_施工Ｐ様式=" + D.発注者名_施工Ｐ様式)
                                End If
                            Case "発注者名_施工Ｐ計算"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M015_M_予備1 = clsjj.PrmSet(bikou, "発注者名_施工Ｐ計算=" + D.発注者名_施工Ｐ計算)
                                Else
                                    row_T230.M015_M_予備1 = clsjj.PrmSet(bikou, "発注者名_施工Ｐ計算=" + D.発注者名_施工Ｐ計算)
                                End If
                        End Select

                    ' Some stored keys differ from the property names. Bikou is stored under 発注者備考
                    ' and KeyWord under 絞込キーワード, so any code that reads M900_M_予備2 must use the
                    ' stored keys, not the property names.
                    Case "Bikou",
                        "PDF読込定義_ID",
                        "PDF読込定義_標準ユーザー",
                        "PDF読込定義_ルール",
                        "表示設定",
                        "表示設定_ルール",
                        "事業区分_L023",
                        "事業区分_L024",
                        "特殊設定",
                        "KeyWord",
                        "単価パターンID",
                        "パラメータセンタ設定"
                        ' M900_M_予備2 holds the remarks, keyword, PDF-import, display,
                        ' business-category, special, price-pattern and parameter-center entries.
                        ' A null column is read as an empty string.
                        Dim kigou As String
                        If D.HyoujyunUser = "0" Then
                            If row_T130.IsM900_M_予備2Null Then
                                kigou = ""
                            Else
                                kigou = row_T130.M900_M_予備2
                            End If
                        Else
                            If row_T230.IsM900_M_予備2Null Then
                                kigou = ""
                            Else
                                kigou = row_T230.M900_M_予備2
                            End If
                        End If
                        Select Case DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName
                            Case "Bikou"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "発注者備考=" + CType(D, Row_Select_Base).Bikou)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "発注者備考=" + CType(D, Row_Select_Base).Bikou)
                                End If
                            Case "KeyWord"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "絞込キーワード=" + CType(D, Row_Select_Base).KeyWord)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "絞込キーワード=" + CType(D, Row_Select_Base).KeyWord)
                                End If
                            ' The ID case also reads PDF読込定義_標準ユーザー and PDF読込定義_名称 from the item,
                            ' so the entry reflects whatever those hold at the moment the ID
                            ' changes.
                            Case "PDF読込定義_ID"

                                Dim s As String = "PDF読込定義="
                                ' The entry gets a value only when both the standard/user marker
                                ' and the ID are set. Otherwise "PDF読込定義=" is stored with an empty
                                ' value. For example, marker "Z", ID "3" and name "A" give
                                ' "PDF読込定義= Z 3:A". A change to PDF読込定義_標準ユーザー alone falls into
                                ' the outer case but writes no entry.
                                If Not (String.IsNullOrEmpty(D.PDF読込定義_標準ユーザー) Or String.IsNullOrEmpty(D.PDF読込定義_ID)) Then
                                    ' The name after the colon is not checked. An empty name gives
                                    ' an entry that ends in the colon: for example, marker "Z", ID
                                    ' "3" and an empty name give "PDF読込定義= Z 3:".
                                    s &= " " & D.PDF読込定義_標準ユーザー & " " & D.PDF読込定義_ID & ":" & D.PDF読込定義_名称
                                End If
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, s)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, s)
                                End If
                            ' The rule is a separate entry from the ID entry, so changing the rule
                            ' leaves the stored "PDF読込定義=" text as it is.
                            Case "PDF読込定義_ルール"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "PDF読込定義_ルール=" + D.PDF読込定義_ルール)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "PDF読込定義_ルール=" + D.PDF読込定義_ルール)
                                End If
                            ' 表示設定 and 表示設定_ルール are two independent entries. Setting one here does
                            ' not blank the other, unlike the 歩掛年度 pair further down.
                            Case "表示設定"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "表示設定=" + D.表示設定)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "表示設定=" + D.表示設定)
                                End If
                            Case "表示設定_ルール"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "表示設定_ルール=" + D.表示設定_ルール)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "表示設定_ルール=" + D.表示設定_ルール)
                                End If
                            ' The L023 and L024 business categories are two separate entries, each
                            ' keyed by its own property name and each merged into M900_M_予備2 on
                            ' its own change.
                            Case "事業区分_L023"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "事業区分_L023=" + D.事業区分_L023)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "事業区分_L023=" + D.事業区分_L023)
                                End If
                            Case "事業区分_L024"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "事業区分_L024=" + D.事業区分_L024)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "事業区分_L024=" + D.事業区分_L024)
                                End If
                            Case "特殊設定"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "特殊設定=" + D.特殊設定)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "特殊設定=" + D.特殊設定)
                                End If
                            ' On the standard side this entry is never written, so only user rows
                            ' carry 単価パターンID.
                            Case "単価パターンID"
                                If D.HyoujyunUser = "0" Then
                                    '！！未使用プロパティ!!
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "単価パターンID=" + D.単価パターンID)
                                End If
                            ' The parameter-center text is stored under its property name, in the
                            ' same column as the remarks and keyword entries.
                            Case "パラメータセンタ設定"
                                If D.HyoujyunUser = "0" Then
                                    row_T130.M900_M_予備2 = clsjj.PrmSet(kigou, "パラメータセンタ設定=" + D.パラメータセンタ設定)
                                Else
                                    row_T230.M900_M_予備2 = clsjj.PrmSet(kigou, "パラメータセンタ設定=" + D.パラメータセンタ設定)
                                End If
                        End Select

                End Select
            End If

            '------------------------------------------------------------------------------------
            ' 初期値
            '------------------------------------------------------------------------------------
            Dim row_T131 As DataSet_Hyoujyun.T131Row = Nothing
            ' The initial-value row is looked up by ID together with roFilter.
            Dim row_T231 As DataSet_User.T231Row = Nothing
            ' This lookup runs whether or not the design-document rows above were found. An item
            ' with an initial-value row but no design-document row still gets its unit prices and
            ' rules written, only without the update-date stamp.
            If D.HyoujyunUser = "0" Then
                If dm.GetRow_T131_L000_L001(_dsHyoujyun, row_T131, CInt(D.ID), roFilter) Then
                End If
            Else
                ' If no initial-value row exists, none of the unit-price or rule properties below
                ' are written, although the steps above have already run.
                _dm_User.GetRow_T231_L000_L001(_dsUser, row_T231, CInt(D.ID), roFilter)
            End If


            '------------------------------------------------------------------------------------
            ' 単価設定
            '------------------------------------------------------------------------------------
            If row_T131 IsNot Nothing Or row_T231 IsNot Nothing Then
                ' A fresh ViewModel_Tanka is made for each change. s1 starts empty, and whatever
                ' text it holds after the call overwrites the matching unit-price column.
                Dim vmTanka = New ViewModel_Tanka
                Dim s1 As String = ""

                ' Properties are matched by the prefix Kiso01 to Kiso20, and the first match wins.
                ' KisoNN is written to column M(99+NN), so Kiso01 goes to M100 and Kiso20 to M119.
                ' A "Kiso" name that matches none of these writes nothing. The full property name
                ' is passed on along with the item's fields for that slot.
                If DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName.StartsWith("Kiso") Then
                    ' Select Case True tests each StartsWith in order and runs the first one that
                    ' holds. Every prefix carries two digits, so Kiso01 and Kiso10 cannot be
                    ' confused with each other.
                    Select Case True
                        ' The two-digit slot in the prefix has to match both the six D fields that
                        ' are passed and the column that is written. Adding or renumbering a slot
                        ' therefore means changing all three together.
                        Case args.PropertyName.StartsWith("Kiso01")
                            ' If this call leaves s1 at its starting empty text, the column below
                            ' is overwritten with an empty string. It is not left at its old
                            ' value.
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso01TankaSyuruiNo,
                                                               D.Kiso01TankaKijyunTable,
                                                               D.Kiso01TankaName,
                                                               D.Kiso01Saiyou,
                                                               D.Kiso01Chiku,
                                                               D.Kiso01TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M100_基礎単価01位 = s1
                            Else
                                row_T231.M100_基礎単価01位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso02")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso02TankaSyuruiNo,
                                                               D.Kiso02TankaKijyunTable,
                                                               D.Kiso02TankaName,
                                                               D.Kiso02Saiyou,
                                                               D.Kiso02Chiku,
                                                               D.Kiso02TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M101_基礎単価02位 = s1
                            Else
                                row_T231.M101_基礎単価02位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso03")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso03TankaSyuruiNo,
                                                               D.Kiso03TankaKijyunTable,
                                                               D.Kiso03TankaName,
                                                               D.Kiso03Saiyou,
                                                               D.Kiso03Chiku,
                                                               D.Kiso03TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M102_基礎単価03位 = s1
                            Else
                                row_T231.M102_基礎単価03位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso04")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso04TankaSyuruiNo,
                                                               D.Kiso04TankaKijyunTable,
                                                               D.Kiso04TankaName,
                                                               D.Kiso04Saiyou,
                                                               D.Kiso04Chiku,
                                                               D.Kiso04TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            ' Slot 04 traced: 99 + 4 = 103, so the result goes to M103_基礎単価04位.
                            If D.HyoujyunUser = "0" Then
                                row_T131.M103_基礎単価04位 = s1
                            Else
                                row_T231.M103_基礎単価04位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso05")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso05TankaSyuruiNo,
                                                               D.Kiso05TankaKijyunTable,
                                                               D.Kiso05TankaName,
                                                               D.Kiso05Saiyou,
                                                               D.Kiso05Chiku,
                                                               D.Kiso05TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            ' Slot 05 traced: 99 + 5 = 104, so the result goes to M104_基礎単価05位.
                            If D.HyoujyunUser = "0" Then
                                row_T131.M104_基礎単価05位 = s1
                            Else
                                row_T231.M104_基礎単価05位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso06")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso06TankaSyuruiNo,
                                                               D.Kiso06TankaKijyunTable,
                                                               D.Kiso06TankaName,
                                                               D.Kiso06Saiyou,
                                                               D.Kiso06Chiku,
                                                               D.Kiso06TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M105_基礎単価06位 = s1
                            Else
                                row_T231.M105_基礎単価06位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso07")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso07TankaSyuruiNo,
                                                               D.Kiso07TankaKijyunTable,
                                                               D.Kiso07TankaName,
                                                               D.Kiso07Saiyou,
                                                               D.Kiso07Chiku,
                                                               D.Kiso07TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M106_基礎単価07位 = s1
                            Else
                                row_T231.M106_基礎単価07位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso08")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso08TankaSyuruiNo,
                                                               D.Kiso08TankaKijyunTable,
                                                               D.Kiso08TankaName,
                                                               D.Kiso08Saiyou,
                                                               D.Kiso08Chiku,
                                                               D.Kiso08TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M107_基礎単価08位 = s1
                            Else
                                row_T231.M107_基礎単価08位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso09")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso09TankaSyuruiNo,
                                                               D.Kiso09TankaKijyunTable,
                                                               D.Kiso09TankaName,
                                                               D.Kiso09Saiyou,
                                                               D.Kiso09Chiku,
                                                               D.Kiso09TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M108_基礎単価09位 = s1
                            Else
                                row_T231.M108_基礎単価09位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso10")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso10TankaSyuruiNo,
                                                               D.Kiso10TankaKijyunTable,
                                                               D.Kiso10TankaName,
                                                               D.Kiso10Saiyou,
                                                               D.Kiso10Chiku,
                                                               D.Kiso10TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            ' Slot 10 traced: 99 + 10 = 109, so the result goes to M109_基礎単価10位.
                            If D.HyoujyunUser = "0" Then
                                row_T131.M109_基礎単価10位 = s1
                            Else
                                row_T231.M109_基礎単価10位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso11")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso11TankaSyuruiNo,
                                                               D.Kiso11TankaKijyunTable,
                                                               D.Kiso11TankaName,
                                                               D.Kiso11Saiyou,
                                                               D.Kiso11Chiku,
                                                               D.Kiso11TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M110_基礎単価11位 = s1
                            Else
                                row_T231.M110_基礎単価11位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso12")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso12TankaSyuruiNo,
                                                               D.Kiso12TankaKijyunTable,
                                                               D.Kiso12TankaName,
                                                               D.Kiso12Saiyou,
                                                               D.Kiso12Chiku,
                                                               D.Kiso12TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M111_基礎単価12位 = s1
                            Else
                                row_T231.M111_基礎単価12位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso13")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso13TankaSyuruiNo,
                                                               D.Kiso13TankaKijyunTable,
                                                               D.Kiso13TankaName,
                                                               D.Kiso13Saiyou,
                                                               D.Kiso13Chiku,
                                                               D.Kiso13TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M112_基礎単価13位 = s1
                            Else
                                row_T231.M112_基礎単価13位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso14")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso14TankaSyuruiNo,
                                                               D.Kiso14TankaKijyunTable,
                                                               D.Kiso14TankaName,
                                                               D.Kiso14Saiyou,
                                                               D.Kiso14Chiku,
                                                               D.Kiso14TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M113_基礎単価14位 = s1
                            Else
                                row_T231.M113_基礎単価14位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso15")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso15TankaSyuruiNo,
                                                               D.Kiso15TankaKijyunTable,
                                                               D.Kiso15TankaName,
                                                               D.Kiso15Saiyou,
                                                               D.Kiso15Chiku,
                                                               D.Kiso15TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            ' Slot 15 traced: 99 + 15 = 114, so the result goes to M114_基礎単価15位.
                            If D.HyoujyunUser = "0" Then
                                row_T131.M114_基礎単価15位 = s1
                            Else
                                row_T231.M114_基礎単価15位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso16")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso16TankaSyuruiNo,
                                                               D.Kiso16TankaKijyunTable,
                                                               D.Kiso16TankaName,
                                                               D.Kiso16Saiyou,
                                                               D.Kiso16Chiku,
                                                               D.Kiso16TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M115_基礎単価16位 = s1
                            Else
                                row_T231.M115_基礎単価16位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso17")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso17TankaSyuruiNo,
                                                               D.Kiso17TankaKijyunTable,
                                                               D.Kiso17TankaName,
                                                               D.Kiso17Saiyou,
                                                               D.Kiso17Chiku,
                                                               D.Kiso17TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M116_基礎単価17位 = s1
                            Else
                                row_T231.M116_基礎単価17位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso18")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso18TankaSyuruiNo,
                                                               D.Kiso18TankaKijyunTable,
                                                               D.Kiso18TankaName,
                                                               D.Kiso18Saiyou,
                                                               D.Kiso18Chiku,
                                                               D.Kiso18TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M117_基礎単価18位 = s1
                            Else
                                row_T231.M117_基礎単価18位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso19")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso19TankaSyuruiNo,
                                                               D.Kiso19TankaKijyunTable,
                                                               D.Kiso19TankaName,
                                                               D.Kiso19Saiyou,
                                                               D.Kiso19Chiku,
                                                               D.Kiso19TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M118_基礎単価19位 = s1
                            Else
                                row_T231.M118_基礎単価19位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Kiso20")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Kiso20TankaSyuruiNo,
                                                               D.Kiso20TankaKijyunTable,
                                                               D.Kiso20TankaName,
                                                               D.Kiso20Saiyou,
                                                               D.Kiso20Chiku,
                                                               D.Kiso20TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                ' The last slot, 20, gives 99 + 20 = 119, so M119_基礎単価20位 is the
                                ' highest Kiso column written.
                                row_T131.M119_基礎単価20位 = s1
                            Else
                                row_T231.M119_基礎単価20位 = s1
                            End If
                    End Select
                End If

                ' The Sonryou01 to Sonryou10 prefixes map to M150 to M159 in the same way:
                ' SonryouNN goes to M(149+NN).
                If DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName.StartsWith("Sonryou") Then
                    ' s1 is shared by the Kiso and Sonryou blocks. A property name cannot start
                    ' with both prefixes, so at most one unit-price call is made per change. A
                    ' name such as Sonryou11 matches none of the ten cases and writes nothing.
                    Select Case True
                        Case args.PropertyName.StartsWith("Sonryou01")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou01TankaSyuruiNo,
                                                               D.Sonryou01TankaKijyunTable,
                                                               D.Sonryou01TankaName,
                                                               D.Sonryou01Saiyou,
                                                               D.Sonryou01Chiku,
                                                               D.Sonryou01TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M150_損料単価01位 = s1
                            Else
                                row_T231.M150_損料単価01位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou02")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou02TankaSyuruiNo,
                                                               D.Sonryou02TankaKijyunTable,
                                                               D.Sonryou02TankaName,
                                                               D.Sonryou02Saiyou,
                                                               D.Sonryou02Chiku,
                                                               D.Sonryou02TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M151_損料単価02位 = s1
                            Else
                                row_T231.M151_損料単価02位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou03")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou03TankaSyuruiNo,
                                                               D.Sonryou03TankaKijyunTable,
                                                               D.Sonryou03TankaName,
                                                               D.Sonryou03Saiyou,
                                                               D.Sonryou03Chiku,
                                                               D.Sonryou03TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M152_損料単価03位 = s1
                            Else
                                row_T231.M152_損料単価03位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou04")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou04TankaSyuruiNo,
                                                               D.Sonryou04TankaKijyunTable,
                                                               D.Sonryou04TankaName,
                                                               D.Sonryou04Saiyou,
                                                               D.Sonryou04Chiku,
                                                               D.Sonryou04TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            ' Slot 04 traced: 149 + 4 = 153, so the result goes to M153_損料単価04位.
                            If D.HyoujyunUser = "0" Then
                                row_T131.M153_損料単価04位 = s1
                            Else
                                row_T231.M153_損料単価04位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou05")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou05TankaSyuruiNo,
                                                               D.Sonryou05TankaKijyunTable,
                                                               D.Sonryou05TankaName,
                                                               D.Sonryou05Saiyou,
                                                               D.Sonryou05Chiku,
                                                               D.Sonryou05TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M154_損料単価05位 = s1
                            Else
                                row_T231.M154_損料単価05位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou06")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou06TankaSyuruiNo,
                                                               D.Sonryou06TankaKijyunTable,
                                                               D.Sonryou06TankaName,
                                                               D.Sonryou06Saiyou,
                                                               D.Sonryou06Chiku,
                                                               D.Sonryou06TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M155_損料単価06位 = s1
                            Else
                                row_T231.M155_損料単価06位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou07")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou07TankaSyuruiNo,
                                                               D.Sonryou07TankaKijyunTable,
                                                               D.Sonryou07TankaName,
                                                               D.Sonryou07Saiyou,
                                                               D.Sonryou07Chiku,
                                                               D.Sonryou07TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M156_損料単価07位 = s1
                            Else
                                row_T231.M156_損料単価07位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou08")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou08TankaSyuruiNo,
                                                               D.Sonryou08TankaKijyunTable,
                                                               D.Sonryou08TankaName,
                                                               D.Sonryou08Saiyou,
                                                               D.Sonryou08Chiku,
                                                               D.Sonryou08TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M157_損料単価08位 = s1
                            Else
                                row_T231.M157_損料単価08位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou09")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou09TankaSyuruiNo,
                                                               D.Sonryou09TankaKijyunTable,
                                                               D.Sonryou09TankaName,
                                                               D.Sonryou09Saiyou,
                                                               D.Sonryou09Chiku,
                                                               D.Sonryou09TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            If D.HyoujyunUser = "0" Then
                                row_T131.M158_損料単価09位 = s1
                            Else
                                row_T231.M158_損料単価09位 = s1
                            End If
                        Case args.PropertyName.StartsWith("Sonryou10")
                            vmTanka.Set_HaccyuusyaMaster_Tanka(D.Sonryou10TankaSyuruiNo,
                                                               D.Sonryou10TankaKijyunTable,
                                                               D.Sonryou10TankaName,
                                                               D.Sonryou10Saiyou,
                                                               D.Sonryou10Chiku,
                                                               D.Sonryou10TekiyouNengetu,
                                                                s1,
                                                               DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName)
                            ' The last slot, 10, gives 149 + 10 = 159, so M159_損料単価10位 is the
                            ' highest Sonryou column written.
                            If D.HyoujyunUser = "0" Then
                                row_T131.M159_損料単価10位 = s1
                            Else
                                row_T231.M159_損料単価10位 = s1
                            End If
                    End Select
                End If

                '--------------------------------------------------
                ' ルール 
                '--------------------------------------------------
                Select Case DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName
                    ' These rules live in the initial-value row. Some have their own column, and
                    ' others are entries in the M900_M_予備9 memo.
                    Case "基準優先順",
                         "地区コード",
                         "部局名",
                         "歩掛年度",
                         "歩掛年度ルール",
                         "歩掛年月ルール",
                         "KeisanSetteiID",
                         "KeisanSetteiRule",
                         "KeihiKubunID",
                         "KeihiKubunRule",
                         "経費区分_絞込キーワード_ルール"
                        ' The outer Case lists eleven names and the inner Select has a case for
                        ' each of them, so every rule change that reaches this point writes
                        ' something. A new rule name has to be added to both lists.
                        Select Case DirectCast(args, System.ComponentModel.PropertyChangedEventArgs).PropertyName
                            Case "基準優先順"
                                If D.HyoujyunUser = "0" Then
                                    ' The priority order goes straight into I055_I_予備1. Under
                                    ' Option Strict Off, any conversion this assignment needs is
                                    ' implicit, and a failed conversion ends in the Catch.
                                    row_T131.I055_I_予備1 = D.基準優先順
                                Else
                                    row_T231.I055_I_予備1 = D.基準優先順
                                End If
                            Case "地区コード"
                                If D.HyoujyunUser = "0" Then
                                    ' The district code replaces M035_M_予備8 as a whole, with no
                                    ' key=value merging.
                                    row_T131.M035_M_予備8 = D.地区コード
                                Else
                                    row_T231.M035_M_予備8 = D.地区コード
                                End If


                            ' M900_M_予備9 is shared by the department name, the year-month rule and
                            ' the expense keyword rule. A null column starts as an empty string.
                            Case "部局名"
                                Dim s As String
                                If D.HyoujyunUser = "0" Then
                                    If row_T131.IsM900_M_予備9Null Then
                                        s = ""
                                    Else
                                        s = row_T131.M900_M_予備9
                                    End If
                                    ' The stored key is 発注者_部局名, not the property name 部局名, so
                                    ' readers of M900_M_予備9 must look up that key.
                                    row_T131.M900_M_予備9 = clsjj.PrmSet(s, "発注者_部局名=" + D.部局名)
                                Else
                                    If row_T231.IsM900_M_予備9Null Then
                                        s = ""
                                    Else
                                        s = row_T231.M900_M_予備9
                                    End If
                                    row_T231.M900_M_予備9 = clsjj.PrmSet(s, "発注者_部局名=" + D.部局名)
                                End If


                            Case "歩掛年度"
                                If D.HyoujyunUser = "0" Then
                                    ' A040_A_予備7 holds the year and A041_A_予備8 the year rule. Here
                                    ' the year is stored and the rule column is emptied in the
                                    ' same row.
                                    row_T131.A040_A_予備7 = D.歩掛年度
                                    row_T131.A041_A_予備8 = ""
                                Else
                                    row_T231.A040_A_予備7 = D.歩掛年度
                                    row_T231.A041_A_予備8 = ""
                                End If
                                ' The detach at the top of this handler is what keeps this line
                                ' from re-entering it. If the handler were still attached and this
                                ' assignment raised ItemPropertyChanged, the "歩掛年度ルール" case would
                                ' run and blank A040_A_予備7, which was set just above.
                                D.歩掛年度ルール = ""

                            Case "歩掛年度ルール"
                                If D.HyoujyunUser = "0" Then
                                    row_T131.A041_A_予備8 = D.歩掛年度ルール
                                    ' The same pairing in reverse: the rule is stored in
                                    ' A041_A_予備8 and the year in A040_A_予備7 is emptied.
                                    row_T131.A040_A_予備7 = ""
                                Else
                                    row_T231.A041_A_予備8 = D.歩掛年度ルール
                                    row_T231.A040_A_予備7 = ""
                                End If
                                ' This is the mirror of the 歩掛年度 case. A year and a year rule are
                                ' never both kept, so setting one blanks the other in the row and
                                ' in the grid item. The blanking here also relies on the handler
                                ' being detached.
                                D.歩掛年度 = ""

                            ' 歩掛年月ルール is separate from the 歩掛年度 pair. It is kept as an entry in
                            ' M900_M_予備9, so setting it does not blank the year or the year rule.
                            Case "歩掛年月ルール"
                                Dim s As String
                                If D.HyoujyunUser = "0" Then
                                    If row_T131.IsM900_M_予備9Null Then
                                        s = ""
                                    Else
                                        s = row_T131.M900_M_予備9
                                    End If
                                    row_T131.M900_M_予備9 = clsjj.PrmSet(s, "歩掛年月ルール=" + D.歩掛年月ルール)
                                Else
                                    If row_T231.IsM900_M_予備9Null Then
                                        s = ""
                                    Else
                                        s = row_T231.M900_M_予備9
                                    End If
                                    row_T231.M900_M_予備9 = clsjj.PrmSet(s, "歩掛年月ルール=" + D.歩掛年月ルール)
                                End If

                            Case "KeisanSetteiID"
                                ' The stored text is a space, the standard/user marker, a space
                                ' and the ID. For example, marker "0" and ID "5" give " 0 5".
                                Dim s As String = " " & D.KeisanSetteiHyoujyunUser & " " & D.KeisanSetteiID
                                ' The text is rebuilt from the item's current marker and ID.
                                ' KeisanSetteiHyoujyunUser has no case of its own, so a change to
                                ' the marker alone is not stored until KeisanSetteiID itself
                                ' changes. An empty marker with ID "5" gives "  5", with two
                                ' spaces.
                                If D.HyoujyunUser = "0" Then
                                    row_T131.A042_A_予備9 = s
                                Else
                                    row_T231.A042_A_予備9 = s
                                End If

                            ' The rule has its own column, A043_A_予備10, so the ID text and the
                            ' rule are kept side by side instead of one clearing the other.
                            Case "KeisanSetteiRule"
                                If D.HyoujyunUser = "0" Then
                                    row_T131.A043_A_予備10 = D.KeisanSetteiRule
                                Else
                                    row_T231.A043_A_予備10 = D.KeisanSetteiRule
                                End If
                            Case "KeihiKubunID"
                                ' The stored text is "K", the hierarchy's standard/user marker, a
                                ' space and the hierarchy ID. For example, "0" and "12" give "K0
                                ' 12". The four expense-class fields are copied in the same step
                                ' so that they stay consistent with it.
                                Dim s As String = "K" & D.KeihiKubunKaisouHyoujyunUser & " " & D.KeihiKubunKaisouID
                                ' Only a KeihiKubunID change stores this text and the four copied
                                ' fields. KeihiKubunKaisouHyoujyunUser, KeihiKubunKaisouID and the
                                ' four expense-class properties have no outer case, so a change to
                                ' any of them alone is not written.
                                If D.HyoujyunUser = "0" Then
                                    row_T131.A044_A_予備11 = s

                                    row_T131.A006_経費区分区分 = D.KeihiKubunKubun
                                    row_T131.A007_経費区分標準ユーザー = D.KeihiKubunHyoujyunUser
                                    row_T131.A008_経費区分Type = D.KeihiKubunType
                                    row_T131.A001_経費区分ID = D.KeihiKubunID
                                Else
                                    row_T231.A044_A_予備11 = s

                                    row_T231.A006_経費区分区分 = D.KeihiKubunKubun
                                    row_T231.A007_経費区分標準ユーザー = D.KeihiKubunHyoujyunUser
                                    row_T231.A008_経費区分Type = D.KeihiKubunType
                                    row_T231.A001_経費区分ID = D.KeihiKubunID
                                End If

                            ' The expense-class rule is stored in its own column, A045_A_予備12, so
                            ' it is kept next to the ID text in A044_A_予備11 and does not clear it.
                            Case "KeihiKubunRule"
                                If D.HyoujyunUser = "0" Then
                                    row_T131.A045_A_予備12 = D.KeihiKubunRule
                                Else
                                    row_T231.A045_A_予備12 = D.KeihiKubunRule
                                End If
                            ' This is the third key merged into M900_M_予備9, after 部局名 and 歩掛年月ルール.
                            ' Each of these cases reads the column's current text first, so each
                            ' merge starts from what the previous change left there.
                            Case "経費区分_絞込キーワード_ルール"
                                Dim s As String
                                If D.HyoujyunUser = "0" Then
                                    If row_T131.IsM900_M_予備9Null Then
                                        s = ""
                                    Else
                                        s = row_T131.M900_M_予備9
                                    End If
                                    row_T131.M900_M_予備9 = clsjj.PrmSet(s, "経費区分_絞込キーワード_ルール=" + D.経費区分_絞込キーワード_ルール)
                                Else
                                    If row_T231.IsM900_M_予備9Null Then
                                        s = ""
                                    Else
                                        s = row_T231.M900_M_予備9
                                    End If
                                    row_T231.M900_M_予備9 = clsjj.PrmSet(s, "経費区分_絞込キーワード_ルール=" + D.経費区分_絞込キーワード_ルール)
                                End If

                        End Select

                End Select
            End If

            ' Re-attaching is queued at Loaded priority rather than done inline. Change
            ' notifications raised by this run, such as the flags cleared on other items or the
            ' blanked year fields, are therefore not handled while it is still in progress.
            ' Removing before adding means the handler is never subscribed twice.
            System.Windows.Threading.Dispatcher.CurrentDispatcher.BeginInvoke(New Action(Sub()
                                                                                              ' CurrentDispatcher is the dispatcher of the thread
                                                                                              ' running this handler, so the re-attach runs on
                                                                                              ' that same thread once its queue reaches
                                                                                              ' Loaded-priority work, after this call has
                                                                                              ' returned.
                                                                                              RemoveHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged
                                                                                              AddHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged '一度消えたが追加ロジックで登録するため抑止
                                                                                          End Sub), System.Windows.Threading.DispatcherPriority.Loaded)

        Catch ex As Exception
            ' Errors are only logged as warnings to the event log and the file log. The user is
            ' not told, and any columns assigned before the failure keep their new values.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            ' The file log gets the same message, entry type and id as the event log. Only
            ' ex.Message is passed to either log.
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            ' Here the re-attach is done inline, not queued, so the next edit after a failure is
            ' handled at once. Removing first leaves a single subscription.
            RemoveHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged
            AddHandler _clt発注者マスター.ItemPropertyChanged, AddressOf _HaccyuusyaMaster_ItemPropertyChanged
        End Try

    End Sub


#End Region

End Class
