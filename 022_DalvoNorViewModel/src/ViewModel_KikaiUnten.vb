Imports DalvoNor.Model
Imports FenleTra.Common.ObraNex

''' <summary>
''' Builds machine-operation items in the design document and looks up the standard and user price
''' tables behind them. Each lookup follows one scheme. It checks a shared dictionary first. On a
''' miss it fills the matching typed table through a data manager, indexes the new rows by their
''' position, and then reads rows through that stored position. Keys join zero-padded numbers and
''' IDs with vbCr, so a key built for a lookup must use the same padding and part order as the key
''' built when the rows were indexed. Here the T1xx tables are read from _dsHyoujyun and the T2xx
''' tables from _dsUser.
''' </summary>
Public Class ViewModel_KikaiUnten
    Inherits FenleTra.ViewModel.ViewModel_Base

    ''' <summary>
    ''' TryCast yields Nothing when the property is missing or of another type. A Nothing here makes
    ''' the initializers of _dmHyoujyun and _dmUser below throw while the view model is being
    ''' created.
    ''' </summary>
    Public _Global_Variable As DalvoNor.Model.Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), DalvoNor.Model.Global_Variable)

    ''' <summary> 呼び出し元で設定された設計書Ｎｏ </summary>
    Public _intDataSet_Sekkeisyo_No As Integer

    ''' <summary>
    ''' These DataSets and dictionaries are the objects held in Application.Current.Properties, not
    ''' copies. Rows filled and keys added here are seen by every other holder of the same
    ''' properties, and they last as long as the properties hold them.
    ''' </summary>
    Public _dsHyoujyun As DalvoNor.Model.DataSet_Hyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DalvoNor.Model.DataSet_Hyoujyun)
    ''' <summary>
    ''' The dictionaries below store row positions in the tables of these two DataSets, not the rows
    ''' themselves. A stored position stays correct only while rows are neither removed nor
    ''' reordered and new rows are appended at the end. The loaders in this class rely on that when
    ''' they index from the dictionary's count onward. Deleting or sorting rows in these tables
    ''' would make the stored positions point at other rows.
    ''' </summary>
    Public _dsUser As DalvoNor.Model.DataSet_User = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DalvoNor.Model.DataSet_User)
    ''' <summary>
    ''' Field initializers run in declaration order, so _Global_Variable is already assigned when
    ''' this line reads CS_Hyoujyun. If this declaration were moved above _Global_Variable, reading
    ''' CS_Hyoujyun would throw during construction. Every standard-side FillBy call in the class
    ''' goes through this instance and receives _dsHyoujyun as the DataSet to fill.
    ''' </summary>
    Public _dmHyoujyun As New DalvoNor.Model.DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
    ''' <summary>
    ''' This is the same as _dmHyoujyun, but built from CS_User and used for every fill of _dsUser.
    ''' Each instance of this view model creates its own pair of data managers, while the DataSets
    ''' and dictionaries they fill are shared through the application properties.
    ''' </summary>
    Public _dmUser As New DalvoNor.Model.DataManager_User(_Global_Variable.CS_User)

#Region "public_Dictionary    機械運転（単価表＝表）"


    ' 機械運転（単価表）
    Public _dicIndex_T127_L000_A000_L003 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t127_l000_a000_l003"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Values in the _dicA000_* dictionaries are Dictionary(Of String, String) maps from a key
    ''' holding validity dates to an A000 key. Values in the _dicL003_* dictionaries are
    ''' SortedDictionary(Of String, Integer) maps from a zero-padded row number to a row index.
    ''' Readers cast them with CType, so storing any other type fails at lookup.
    ''' </summary>
    Public _dicA000_T127_L000_A004_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_a000_t127_l000_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))
    ''' <summary>
    ''' Groups T127 rows by L000 and A000. The key is the 10-digit L000, vbCr, then the A000. Each
    ''' value is a SortedDictionary from the 10-digit row number to the row position, so enumerating
    ''' it gives ascending row numbers. The padding is what makes that order numeric. As plain text
    ''' "10" sorts before "2", while "0000000002" sorts before "0000000010".
    ''' </summary>
    Public _dicL003_T127_L000_A000 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l003_t127_l000_a000"), System.Collections.Generic.Dictionary(Of String, Object))

    ' 機械運転（計算式）
    Public _dicIndex_T128_D000_D001_A000_L003_L004 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t128_d000_d001_a000_l003_l004"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Records which validity ranges exist for each formula A000. The key is the full formula A000,
    ''' which the formula lookups build as "S", the side letter, the Type and K000 padded to 20
    ''' digits. The value maps "D000 vbCr D001" back to that same A000. Once an entry is registered,
    ''' even an empty one, the formula rows for that A000 are not fetched again.
    ''' </summary>
    Public _dicA000_T128_A000_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_a000_t128_a000_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))
    ''' <summary>
    ''' Lists formula rows by variable name. The key is D000, D001, A000 and the A010 name converted
    ''' to narrow, lower-case characters, joined by vbCr. The value is a SortedDictionary from "L003
    ''' vbCr L004", both padded to 10 digits, to the row position, so rows come out by row and then
    ''' by branch.
    ''' </summary>
    Public _dicL003_L004_T128_D000_D001_A000_A010 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l003_l004_t128_d000_d001_a000_a010"), System.Collections.Generic.Dictionary(Of String, Object))
    ''' <summary>
    ''' Lists formula rows by branch name. The key is D000, D001, A000, the 10-digit L003 and the
    ''' narrow, lower-case A011 branch name, joined by vbCr. The value is a SortedDictionary from
    ''' the 10-digit L004 to the row position.
    ''' </summary>
    Public _dicL004_T128_D000_D001_A000_L003_A011 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l003_t128_d000_d001_a000_l003_a011"), System.Collections.Generic.Dictionary(Of String, Object))

    ' 機械運転（明細）
    Public _dicIndex_T150_L000_A000_L003 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t150_l000_a000_l003"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Groups T150 detail rows per L000 and A000 in the same shape as _dicL003_T127_L000_A000,
    ''' mapping each 10-digit row number to the row position. Get_KikaiUnten_Meisai_Hyoujyun fills
    ''' it together with the full-key index above.
    ''' </summary>
    Public _dicL003_T150_L000_A000 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l003_t150_l000_a000"), System.Collections.Generic.Dictionary(Of String, Object))
    Public _dicIndex_T151_L000_A000_L003_I000_I001_L004 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t151_l000_a000_l003_i000_i001_l004"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Indexes T152 rows by L000, A000 and the 10-digit condition ID held in L003.
    ''' </summary>
    Public _dicIndex_T152_L000_A000_L003 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t152_l000_a000_l003"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Indexes T153 rows by L000, A000, I000 (5 digits), L010, L003 and L011 (10 digits each), in
    ''' that order.
    ''' </summary>
    Public _dicIndex_T153_L000_A000_I000_L010_L003_L011 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t153_l000_a000_i000_l010_l003_l011"), System.Collections.Generic.Dictionary(Of String, Integer))

    ' 機械運転（パターン）
    Public _dicIndex_T154_L000_A000 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t154_l000_a000"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Keyed by the pattern's A004. Each value maps "D000 vbCr D001" (yyyy/MM/dd) to "L000 vbCr
    ''' A000", with L000 padded to 10 digits.
    ''' </summary>
    Public _dicL000_A000_T154_A004_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l000_a000_t154_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))

#End Region
#Region "public_Dictionary    機械運転（単価表＝ユーザー）"

    ' 機械運転（単価表）
    Public _dicIndex_T227_L000_A000_L003 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t227_l000_a000_l003"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' This is the user counterpart of _dicA000_T127_L000_A004_D000_D001. The outer key is the
    ''' 10-digit L000, vbCr, then the pattern A004. The inner map goes from "L000 vbCr A004 vbCr
    ''' D000 vbCr D001" to the first T227 A000 seen with that range.
    ''' </summary>
    Public _dicA000_T227_L000_A004_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_user_a000_t227_l000_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))
    ''' <summary>
    ''' Groups T227 rows per L000 and A000, mapping the 10-digit row number to the row position.
    ''' Both passes of AddNew_KikaiUnten_Meisai walk these groups when the matched pattern is a user
    ''' one.
    ''' </summary>
    Public _dicL003_T227_L000_A000 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_user_l003_t227_l000_a000"), System.Collections.Generic.Dictionary(Of String, Object))

    ' 機械運転（計算式）
    Public _dicIndex_T228_D000_D001_A000_L003_L004 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t228_d000_d001_a000_l003_l004"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' This is the user counterpart of _dicA000_T128_A000_D000_D001. Both formula lookups read it
    ''' before the standard one, so a user range for a formula A000 is tried first.
    ''' </summary>
    Public _dicA000_T228_A000_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_user_a000_t228_a000_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))
    ''' <summary>
    ''' This is the user counterpart of the by-variable-name list. It is filled from T228 rows with
    ''' the same key layout and the same narrow, lower-case name conversion.
    ''' </summary>
    Public _dicL003_L004_T228_D000_D001_A000_A010 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_user_l003_l004_t228_d000_d001_a000_a010"), System.Collections.Generic.Dictionary(Of String, Object))
    ''' <summary>
    ''' This is the user counterpart of the by-branch-name list. It is filled from T228 rows with
    ''' the same key layout, ending in vbCr when the branch name is null.
    ''' </summary>
    Public _dicL004_T228_D000_D001_A000_L003_A011 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_user_l003_t228_d000_d001_a000_l003_a011"), System.Collections.Generic.Dictionary(Of String, Object))

    ' 機械運転（明細）
    Public _dicIndex_T250_L000_A000_L003 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t250_l000_a000_l003"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Groups T250 detail rows per L000 and A000. Get_KikaiUnten_Meisai_User fills it together with
    ''' _dicIndex_T250_L000_A000_L003.
    ''' </summary>
    Public _dicL003_T250_L000_A000 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_user_l003_t250_l000_a000"), System.Collections.Generic.Dictionary(Of String, Object))
    ''' <summary>
    ''' Indexes T251 rows with the same key layout as the T151 index: 5-digit I000 and I001, and
    ''' 10-digit row numbers.
    ''' </summary>
    Public _dicIndex_T251_L000_A000_L003_I000_I001_L004 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t251_l000_a000_l003_i000_i001_l004"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Indexes T252 rows by L000, A000 and the 10-digit condition ID, as for T152.
    ''' </summary>
    Public _dicIndex_T252_L000_A000_L003 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t252_l000_a000_l003"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' Indexes T253 rows with the same part order as the T153 index.
    ''' </summary>
    Public _dicIndex_T253_L000_A000_I000_L010_L003_L011 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t253_l000_a000_i000_l010_l003_l011"), System.Collections.Generic.Dictionary(Of String, Integer))

    ' 機械運転（パターン）
    Public _dicIndex_T254_L000_A000 As System.Collections.Generic.Dictionary(Of String, Integer) = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t254_l000_a000"), System.Collections.Generic.Dictionary(Of String, Integer))
    ''' <summary>
    ''' This is the user counterpart of _dicL000_A000_T154_A004_D000_D001. Two paths fill it.
    ''' Get_KikaiUnten_Meisyou_User registers the A004 it was asked for, and Get_KikaiUnten_Meisyou
    ''' registers the A004 of a user row found through its A000. Both use Add, so an A004 can be
    ''' registered only once, and a second registration throws.
    ''' </summary>
    Public _dicL000_A000_T254_A004_D000_D001 As System.Collections.Generic.Dictionary(Of String, Object) = TryCast(System.Windows.Application.Current.Properties("dic_user_l000_a000_t254_a004_d000_d001"), System.Collections.Generic.Dictionary(Of String, Object))

#End Region

    ''' <summary>
    ''' This constructor leaves _intDataSet_Sekkeisyo_No at 0, and that 0 is then passed to every
    ''' view model the methods create. The field initializers still run and read the application
    ''' properties, so construction fails here as well when the global variables are missing.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Field initializers run right after MyBase.New and before the Try below. An exception they
    ''' raise is therefore not logged here and reaches the caller.
    ''' </summary>
    Public Sub New(ByVal intDataSet_Sekkeisyo_No As Integer)
        MyBase.New()
        Try
            ' Only this constructor sets the design-document number. Every method later hands it
            ' to each ViewModel_Cyokkou, ViewModel_Calc, ViewModel_KisoTanka and
            ' ViewModel_SonryouTanka it creates, so all of them work on the same document.
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
        End Try
    End Sub


#Region "機械運転（項目追加）"

    ''' <summary>
    ''' Creates the T000 history row and the T040 item row for a machine-operation item, copies
    ''' names from the pattern valid on dtmNendo, then adds the child rows. Any failure is logged
    ''' and returns False. T000 and T040 rows added before a child failure stay in the DataSet.
    ''' </summary>
    Public Function AddNew_KikaiUnten(
                ByVal intL000 As Integer,
                ByVal intL001 As Integer,
                ByVal intL002 As Integer,
                ByVal intL003 As Integer,
                ByVal intL004 As Integer,
                ByVal intL005 As Integer,
                ByVal strA001 As String,
                ByVal strA006 As String,
                ByVal strA007 As String,
                ByVal strA008 As String,
                ByVal dtmNendo As Date,
                ByVal decC010 As Decimal) As Boolean

        ' Set by Get_KikaiUnten_Meisyou. It is True only when a pattern row valid on dtmNendo was
        ' found and indexed, on either side.
        Dim blnData As Boolean
        ' Receives the side of the matched pattern: 1 for standard, 2 for user and -1 for none. It
        ' decides which table the item's names are copied from.
        Dim intHyoujyun_User_1_2 As Integer
        Dim intData_Hyoujyun_Index As Integer
        ' Position in T254 of a user pattern row. With kind 1 it stays -1 unless a user row with
        ' the same L000 and A000 key exists, and in that case the user row's names are used.
        Dim intData_User_Index As Integer
        Dim intData_Meisyou_Index As Integer
        ' Holds the A000 of the row whose names were copied into T040. It is passed to
        ' AddNew_KikaiUnten_Meisai, which builds its detail keys from it.
        Dim strA000 As String

        Try
            ' 機械運転（項目取得）

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
                Dim vmCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
                Dim ss As New DalviLin

#Region "DataSet・PETでRowを定義"

                '  (1)	(set)	    履歴データDB	    (新規時はdefault)	T000_履歴データ		    レコード
                Dim rec_T000 As DalvoNor.Model.DataSet_Sekkeisyo.T000Row = ._dsSekkeisyo.T000.NewT000Row

                '  (2)	(set)	    項目データDB		            T040_項目データ		    レコード
                Dim rec_T040 As DalvoNor.Model.DataSet_Sekkeisyo.T040Row = ._dsSekkeisyo.T040.NewT040Row

#End Region

                ' 追加する機械運転位置の階層ID取得
                Call .GetNew_L002(intL002)

#Region "DataSet・PETにデータ設定"

                '  (1)	(set)	    履歴データDB	    (新規時はdefault)	T000_履歴データ		    レコード
                rec_T000.L000_設計書No = intL000
                ' The hierarchy fields go into the T000 row, which NewT000Row created detached
                ' from its table. Both rows stay outside their tables until the two Add calls
                ' further down, so nothing else can see them before then.
                rec_T000.L001_設計書階層積算No = intL001
                rec_T000.L002_設計書階層カウントNo = intL002
                rec_T000.L004_設計書階層親No = intL004
                rec_T000.L003_設計書階層行 = intL003

                ' An L005 of 0 means the item quotes itself, so its own hierarchy ID is used.
                If intL005 = 0 Then intL005 = intL002
                ' An item that quotes another one keeps the caller's L005.
                ' AddNew_KikaiUnten_Meisai passes this same L005 on to every child it creates.
                rec_T000.L005_設計書階引用ID = intL005

                '  (2)	(set)	    項目データDB		            T040_項目データ		    レコード
                rec_T040.L000_設計書No = intL000
                rec_T040.L001_積算No = intL001
                rec_T040.L002_階層ID = intL002
                ' The item's D000 is the same dtmNendo that selects the valid pattern here and, in
                ' AddNew_KikaiUnten_Meisai, the valid pattern header.
                rec_T040.D000_対象年月日 = dtmNendo
                rec_T040.A006_区分 = strA006
                Select Case strA008
                    Case "K"
                    Case "N"
                    Case "U"
                End Select
                ' The item's Type is stored as given and is also passed to
                ' AddNew_KikaiUnten_Meisai, where it becomes the default Type of each child.
                rec_T040.A008_Type = strA008

#End Region

                ' 機械運転（項目取得）
                rec_T040.A001_明細ID = strA001 ' 項目ID
                ' This runs before any row is added to the DataSet. A lookup that fails or finds
                ' nothing throws below, and the Catch returns False with the DataSet unchanged.
                If Get_KikaiUnten_Meisyou(
                    intL000,
                    intL001,
                    strA001,
                    dtmNendo,
                    intHyoujyun_User_1_2,
                    intData_Hyoujyun_Index,
                    intData_User_Index,
                    intData_Meisyou_Index,
                    blnData) Then
                    ' blnData separates a lookup that worked but found no valid pattern from a
                    ' lookup that threw. The first case raises the missing-name error below and
                    ' the second raises the lookup-failure error.
                    If blnData Then

                        ' 機械運転（項目設定）

                        Select Case intHyoujyun_User_1_2
                            Case 0
                            Case 1
                                ' This is kind 1, a standard match. When a user row with the same
                                ' L000 and A000 was also found, that user row's names are copied
                                ' instead of the standard ones.
                                If intData_User_Index > -1 Then
                                    ' The user row is read from T254 at the position the lookup
                                    ' stored in _dicIndex_T254_L000_A000.
                                    Dim recT254 As DalvoNor.Model.DataSet_User.T254Row = _dsUser.T254(intData_User_Index)
                                    strA000 = recT254.A000_単価表カウントID
                                    ' The result of the copy is not checked. A failed copy logs
                                    ' its own warning, and the item is still added with whatever
                                    ' fields were set before the failure.
                                    If Set_KikaiUnten_Meisyou_User(
                                        rec_T040,
                                        recT254) Then
                                    End If
                                Else
                                    ' With no matching user row, the standard pattern row in T154
                                    ' supplies both the names and the A000 passed on to the
                                    ' children.
                                    Dim recT154 As DalvoNor.Model.DataSet_Hyoujyun.T154Row = _dsHyoujyun.T154(intData_Hyoujyun_Index)
                                    strA000 = recT154.A000_単価表カウントID
                                    If Set_KikaiUnten_Meisyou_Hyoujyun(
                                        rec_T040,
                                        recT154) Then ' 親T040 ← 標準T154 への項目初期設定をAddNew前に実施。
                                    End If
                                End If
                            ' Kind 2 is set only together with the T254 index, so
                            ' intData_User_Index is valid here.
                            Case 2
                                ' The user row's A000 is passed on, so the children are built from
                                ' the detail rows stored under that user A000.
                                Dim recT254 As DalvoNor.Model.DataSet_User.T254Row = _dsUser.T254(intData_User_Index)
                                strA000 = recT254.A000_単価表カウントID
                                If Set_KikaiUnten_Meisyou_User(
                                    rec_T040,
                                    recT254) Then ' 親T040 ← ユーザーT254 への項目初期設定をAddNew前に実施。
                                End If
                        End Select

                    Else
                        ' Both of these throws end in the Catch, which logs and returns False
                        ' before either row is added.
                        Throw New ApplicationException("機械運転名称がありません。")
                    End If
                Else
                    ' Get_KikaiUnten_Meisyou returns False only after logging its own exception.
                    ' This path therefore logs the problem twice, once there and once in the Catch
                    ' below.
                    Throw New ApplicationException("機械運転名称の取得に失敗しました。")
                End If

#Region "DataSet・PETに変数以外の計算後の数値代入"
                ' The new item starts with zero quantity, unit price, amount and coefficient,
                ' whatever its source pattern row holds.
                rec_T040.C010_数量 = System.Decimal.Zero
                rec_T040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = System.Decimal.Zero
                rec_T040.C012_金額 = System.Decimal.Zero
                rec_T040.C020_係数 = System.Decimal.Zero
                ' The two flags take Short literals (0S) to match their column type.
                rec_T040.I010_被系 = 0S
                rec_T040.I011_集計 = 0S
#End Region

                ' PreviewからDataSetへTable追加(項目)
                ._dsSekkeisyo.T000.AddT000Row(rec_T000)
                ' T000 goes in before T040. If adding T040 throws, the T000 row stays in its table
                ' and the Catch returns False.
                ._dsSekkeisyo.T040.AddT040Row(rec_T040)

#Region "DataSet・PETから紐づくTableへTable登録・編集(項目)"

                ' This point is reached only with kind 1 or 2, so strA000 holds the A000 of the
                ' row whose names went into T040.
                If Not AddNew_KikaiUnten_Meisai(intL000, intL001, intL002, intL003, intL004, intL005, strA000, strA006, strA007, strA008, dtmNendo) Then Return False

#End Region

            End With

            ' The result is set to True only after the children were added. A child failure has
            ' already left through the Return False above, and the two parent rows stay in the
            ' DataSet in that case.
            AddNew_KikaiUnten = True
        Catch ex As Exception
            ' Each failure is written three times at warning level: to the event log, to the file
            ' log and to the message display. Every method in the class uses the same triple.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            AddNew_KikaiUnten = False
        End Try

    End Function

    ''' <summary>
    ''' Adds the basic-price and rental child rows of a machine-operation item. It works from the
    ''' pattern named on row 0 of the item's detail and runs in two passes: the quantity row first,
    ''' then every other row. A child that fails to add stops the method with False, and nothing
    ''' added earlier by this method is undone.
    ''' </summary>
    Public Function AddNew_KikaiUnten_Meisai(
                ByVal intL000 As Integer,
                ByVal intL001 As Integer,
                ByVal intL002 As Integer,
                ByVal intL003 As Integer,
                ByVal intL004 As Integer,
                ByVal intL005 As Integer,
                ByVal strA000 As String,
                ByVal strA006 As String,
                ByVal strA007 As String,
                ByVal strA008 As String,
                ByVal dtmNendo As Date) As Boolean

        Dim intL002_Child As Integer
        Dim blnData As Boolean
        Dim strA001 As String
        Dim intHyoujyun_User_1_2 As Integer
        Dim intData_Hyoujyun_Index As Integer

        Try
            ' 機械運転（項目取得）

            Dim vmKisoTanka As New ViewModel_KisoTanka(_intDataSet_Sekkeisyo_No)
            ' One instance of each child view model serves every child this call adds, in both
            ' passes. Both are created before any lookup, so they are built even when no child is
            ' added.
            Dim vmSonryouTanka As New ViewModel_SonryouTanka(_intDataSet_Sekkeisyo_No)
            ' intI000 is the L000 used in keys. 1 selects detail rows, and 2 selects the pattern
            ' group that is walked. It is switched between the two values several times below, so
            ' each key build depends on its current value.
            Dim intI000 As Integer = 1
            ' Starts at 0 to build the key of detail row 0. Later it holds the row number of the
            ' pattern row being turned into a child, and it is passed to that child.
            Dim intI001 As Integer = 0
            ' The item's own hierarchy ID. It is passed unchanged to every child call, next to the
            ' row number.
            Dim intI002 As Integer = intL002 ' 機械運転項目（数量）の設定
            ' This is the key of row 0 of the item's detail under L000 1. For an A000 of <id>, it
            ' is "0000000001" vbCr "<id>" vbCr "0000000000".
            Dim strKey1 As String = intI000.ToString(New String("0"c, 10)) _
                                & vbCr & strA000 _
                                & vbCr & intI001.ToString(New String("0"c, 10))
#Region "機械運転（基礎単価・損料単価）項目　数量行"
            ' Shared by every lookup below, so it holds the position from the most recent
            ' dictionary read.
            Dim intData_Index As Integer
            ' Marks whether the current pattern row is the quantity row. The first pass sets it
            ' when it finds that row, and the second pass works it out again for each row it
            ' visits.
            Dim blnSuuryou As Boolean
            ' Holds the A000 of the matched pattern header, from T127 or from T227. The grouped
            ' pattern rows are found under it.
            Dim strA000_T127 As String
            Dim strA001_T150 As String
            Dim strA006_T150 As String
            Dim strA007_T150 As String
            Dim strA008_T150 As String
            ' These stay 0 and are passed unchanged to every child call.
            Dim intC As Integer = 0
            Dim intS As Integer = 0
            ' Set to 0 here and afterwards only when a row supplies a quantity. A row that
            ' supplies none therefore passes on the quantity last set by an earlier row.
            Dim decC010_T150 As Decimal
            ' 初期化
            decC010_T150 = 0
            ' The second character of A000 chooses the side: "0" is standard and "Z" is user. Any
            ' other character leaves strA001 empty. A000 shorter than two characters, or Nothing,
            ' throws, and the Catch returns False.
            Select Case strA000.Substring(1, 1)
                ' On the standard side, row 0 is read only from the T150 index. Nothing here
                ' fetches T150 rows, so a detail that is not yet loaded leaves strA001 empty.
                Case "0" ' 標準
                    If _dicIndex_T150_L000_A000_L003.ContainsKey(strKey1) Then
                        intData_Index = _dicIndex_T150_L000_A000_L003(strKey1)
                        With _dsHyoujyun.T150(intData_Index)
                            ' The A001 on row 0 of the item's detail is used next as the A004 of
                            ' the pattern to look up.
                            If Not .IsA001_単価表明細IDNull Then strA001 = .A001_単価表明細ID
                        End With
                    End If
                Case "Z" ' ユーザー
                    ' On the user side, row 0 is read the same way from the T250 index, again
                    ' without fetching.
                    If _dicIndex_T250_L000_A000_L003.ContainsKey(strKey1) Then
                        intData_Index = _dicIndex_T250_L000_A000_L003(strKey1)
                        With _dsUser.T250(intData_Index)
                            If Not .IsA001_単価表明細IDNull Then strA001 = .A001_単価表明細ID
                        End With
                    End If

            End Select
            ' Without an A001 on that row, no children are created and the method still returns
            ' True.
            If Not String.IsNullOrEmpty(strA001) Then
                intI000 = 2 ' 数量
                ' intI000 = 2 is passed as the L000 of the pattern lookup, so pattern rows are
                ' read from the group stored under 2. A failed lookup throws. A lookup that
                ' succeeds without a match adds nothing and returns True.
                If Get_KikaiUnten_Pattern(intI000, strA001, dtmNendo, intHyoujyun_User_1_2, intData_Hyoujyun_Index, blnData) Then
                    ' blnData False means no pattern header was valid on dtmNendo, and the method
                    ' then returns True with no children.
                    If blnData Then
                        Select Case intHyoujyun_User_1_2
                            Case 1 ' 数量が標準単価表の場合、対応値の入力値から数量を確定させる。
                                ' The returned index is that of row 0 of the matched T127 A000,
                                ' and its A000 selects the rows walked below.
                                strA000_T127 = _dsHyoujyun.T127(intData_Hyoujyun_Index).A000_カウントID
                                ' Keys the group of pattern rows. For example, it is "0000000002"
                                ' vbCr followed by the header's A000.
                                strKey1 = intI000.ToString(New String("0"c, 10)) _
                                                    & vbCr & strA000_T127
                                ' 機械運転（明細）の取得
                                blnSuuryou = False
                                ' A header without a group adds no quantity child here, and the
                                ' second pass below finds no group either.
                                If _dicL003_T127_L000_A000.ContainsKey(strKey1) Then
                                    Dim dicL042_T127_L000_A000 As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T127_L000_A000(strKey1), System.Collections.Generic.SortedDictionary(Of String, Integer))
                                    ' strKey1 doubles as the loop variable, so it is rebuilt
                                    ' before the second pass.
                                    For Each strKey1 In dicL042_T127_L000_A000.Keys
                                        ' The keys come in ascending row order, so rows are
                                        ' visited from the lowest row number up.
                                        intData_Index = dicL042_T127_L000_A000(strKey1)
                                        With _dsHyoujyun.T127(intData_Index)
                                            ' This row number becomes the child's row number, so
                                            ' each child keeps the row number of the pattern row
                                            ' it came from.
                                            intI001 = .L003_行No
                                            ' Row 0 is the header and is skipped, as are rows
                                            ' without an L040.
                                            If intI001 > 0 AndAlso Not .IsL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99Null Then
                                                If .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = 1 AndAlso
                                                        Not .IsL041_分類数値_1_99Null Then
                                                    ' L040 = 1 together with L041 = 1 marks the quantity
                                                    ' row. Only that row is handled in this pass, and
                                                    ' Exit For stops after the first one, so at most one
                                                    ' quantity child is added. It is added before the
                                                    ' others wherever it sits in the table.
                                                    If .L041_分類数値_1_99 = 1 Then
                                                        blnSuuryou = True
                                                        ' 初期化
                                                        strA001_T150 = Nothing
                                                        ' Each row starts from a blank A006, a blank A007
                                                        ' and the item's Type. The blank A006 adds no child
                                                        ' unless a source below overwrites it.
                                                        strA006_T150 = " "
                                                        strA007_T150 = " "
                                                        strA008_T150 = strA008
                                                        Select Case .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99
                                                            ' L040 from 1 to 19 takes its IDs and quantity from
                                                            ' the matching T150 detail row. L040 from 20 to 99
                                                            ' takes them straight from the T127 row. Any other
                                                            ' value keeps the defaults, whose " " A006 adds no
                                                            ' child.
                                                            Case 1 To 19 ' 損料
                                                                intI000 = 1
                                                                ' The detail row number is L040 × 1000 + L041. For
                                                                ' example, L040 2 with L041 5 gives 2005, so the key
                                                                ' ends "0000002005". intI000 becomes 1 because
                                                                ' detail rows are stored under L000 1.
                                                                Dim strFix_A000 As String = intI000.ToString(New String("0"c, 10)) _
                                                                                & vbCr & strA000 _
                                                                                & vbCr & (.L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 * 1000 + .L041_分類数値_1_99).ToString(New String("0"c, 10))
                                                                ' 機械運転（明細）の取得
                                                                If _dicIndex_T150_L000_A000_L003.ContainsKey(strFix_A000) Then
                                                                    ' The detail row is read only from the T150 index. A
                                                                    ' missing detail row keeps the defaults, and its
                                                                    ' blank A006 then adds no child.
                                                                    intData_Index = _dicIndex_T150_L000_A000_L003(strFix_A000)
                                                                    With _dsHyoujyun.T150(intData_Index)
                                                                        If Not .IsA001_単価表明細IDNull Then
                                                                            ' A null A001 passes Nothing to the child as its ID.
                                                                            strA001_T150 = .A001_単価表明細ID
                                                                        Else
                                                                            strA001_T150 = Nothing
                                                                        End If
                                                                        If Not .IsA006_区分Null Then
                                                                            strA006_T150 = .A006_区分
                                                                        Else
                                                                            strA006_T150 = " "
                                                                        End If
                                                                        If Not .IsA007_標準ユーザーNull Then
                                                                            ' A null A007 stays blank and reaches the child as "
                                                                            ' ".
                                                                            strA007_T150 = .A007_標準ユーザー
                                                                        Else
                                                                            strA007_T150 = " "
                                                                        End If
                                                                        If Not .IsA008_TypeNull Then
                                                                            strA008_T150 = .A008_Type
                                                                        Else
                                                                            strA008_T150 = strA008
                                                                        End If
                                                                        ' A blank Type counts as unset and falls back to the
                                                                        ' item's own Type.
                                                                        If strA008_T150 = " " Then
                                                                            strA008_T150 = strA008
                                                                        End If
                                                                        If Not .IsC010_数量Null Then
                                                                            ' A null quantity gives 0 here. The 20 to 99 branch
                                                                            ' differs, because it keeps the earlier quantity
                                                                            ' unless I040 is 1.
                                                                            decC010_T150 = .C010_数量
                                                                        Else
                                                                            decC010_T150 = 0
                                                                        End If
                                                                    End With
                                                                End If

                                                            Case 20 To 99 ' 賃料　土木一般　世話役
                                                                ' Rows classed 20 to 99 hold their IDs in the T127
                                                                ' row itself, under column names of their own, so no
                                                                ' detail row is read for them.
                                                                If Not .IsA001_明細_IDNull Then
                                                                    strA001_T150 = .A001_明細_ID
                                                                Else
                                                                    strA001_T150 = Nothing
                                                                End If
                                                                If Not .IsA006_区分_ABCDEHIJ_D_HのみNull Then
                                                                    strA006_T150 = .A006_区分_ABCDEHIJ_D_Hのみ
                                                                Else
                                                                    strA006_T150 = " "
                                                                End If
                                                                If Not .IsA007_標準ユーザー_0ZNull Then
                                                                    strA007_T150 = .A007_標準ユーザー_0Z
                                                                Else
                                                                    strA007_T150 = " "
                                                                End If
                                                                If Not .IsA008_Type_KNU_D_Hのみなので全部Null Then
                                                                    strA008_T150 = .A008_Type_KNU_D_Hのみなので全部
                                                                Else
                                                                    strA008_T150 = strA008
                                                                End If
                                                                If strA008_T150 = " " Then
                                                                    strA008_T150 = strA008
                                                                End If
                                                                ' Only I040 = 1 takes the row's C040 as quantity.
                                                                ' Other modes leave decC010_T150 unchanged.
                                                                Select Case .I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT
                                                                    Case 1
                                                                        ' The quantity comes from C040 of the pattern row
                                                                        ' itself.
                                                                        decC010_T150 = .C040_数量
                                                                    Case Else

                                                                End Select

                                                        End Select

                                                        ' 追加（機械運転基礎単価・損料単価項目）

                                                        Select Case strA006_T150
                                                            ' A006 D adds a basic-price child and H adds a
                                                            ' rental child. Any other value, including the " "
                                                            ' default, adds nothing for this row.
                                                            Case "D"
                                                                ' Adds a basic-price child through
                                                                ' ViewModel_KisoTanka. It passes the item's L000,
                                                                ' L001 and L005, the pattern row number, the item's
                                                                ' hierarchy ID, and the IDs, Type and quantity
                                                                ' gathered above.
                                                                If Not vmKisoTanka.AddNew_KisoTanka(
                                                                    intL000,
                                                                    intL001,
                                                                    intL002_Child,
                                                                    intI001,
                                                                    intI002,
                                                                    intL005,
                                                                    strA001_T150,
                                                                    strA006_T150,
                                                                    strA007_T150,
                                                                    strA008_T150,
                                                                    dtmNendo,
                                                                    intC,
                                                                    intS,
                                                                    decC010_T150) Then
                                                                    ' This Return bypasses the Catch, so this method
                                                                    ' writes no warning of its own for the failed child.
                                                                    ' Children added before this one stay in the
                                                                    ' DataSet.
                                                                    Return False
                                                                End If
                                                            Case "H"
                                                                ' Adds a rental child through
                                                                ' ViewModel_SonryouTanka, with the same arguments as
                                                                ' the basic-price child.
                                                                If Not vmSonryouTanka.AddNew_SonryouTanka(
                                                                    intL000,
                                                                    intL001,
                                                                    intL002_Child,
                                                                    intI001,
                                                                    intI002,
                                                                    intL005,
                                                                    strA001_T150,
                                                                    strA006_T150,
                                                                    strA007_T150,
                                                                    strA008_T150,
                                                                    dtmNendo,
                                                                    intC,
                                                                    intS,
                                                                    decC010_T150) Then
                                                                    Return False
                                                                End If
                                                        End Select

                                                        ' This leaves the pass after the first quantity row,
                                                        ' so any later row with the same marking is not
                                                        ' added as a quantity child.
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        End With
                                    Next
                                End If

                                ' This is reset to 2 because the first pass may have set it to 1
                                ' to build a detail key. The pattern rows read by the second pass
                                ' are keyed under 2.
                                intI000 = 2 ' 基礎単価・損料単価と数量
                                ' For a standard pattern under L000 2 with header A000 <id>, the
                                ' key is again "0000000002" vbCr "<id>", the same group the first
                                ' pass walked.
                                strKey1 = intI000.ToString(New String("0"c, 10)) _
                                            & vbCr & strA000_T127
                                ' 機械運転（明細）の取得
                                If _dicL003_T127_L000_A000.ContainsKey(strKey1) Then
                                    Dim dicL042_T127_L000_A000 As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T127_L000_A000(strKey1), System.Collections.Generic.SortedDictionary(Of String, Integer))
                                    ' The For Each reuses strKey1 as its loop variable, so after
                                    ' this loop strKey1 holds the last row key and no longer the
                                    ' group key.
                                    For Each strKey1 In dicL042_T127_L000_A000.Keys
                                        intData_Index = dicL042_T127_L000_A000(strKey1)
                                        With _dsHyoujyun.T127(intData_Index)
                                            intI001 = .L003_行No
                                            If intI001 > 0 AndAlso Not .IsL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99Null Then
                                                ' Reset for each row, so each row is judged on its
                                                ' own L040 and L041 marking.
                                                blnSuuryou = False
                                                If .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = 1 AndAlso
                                                        Not .IsL041_分類数値_1_99Null Then
                                                    If .L041_分類数値_1_99 = 1 Then
                                                        blnSuuryou = True
                                                    End If
                                                End If
                                                ' The second pass adds every row except the quantity
                                                ' row, in ascending row order, because the quantity
                                                ' row was handled in the first pass.
                                                If Not blnSuuryou Then
                                                    ' 初期化
                                                    strA001_T150 = Nothing
                                                    strA006_T150 = " "
                                                    strA007_T150 = " "
                                                    strA008_T150 = strA008
                                                    Select Case .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99
                                                        Case 1 To 19 ' 損料
                                                            intI000 = 1
                                                            ' The detail key uses the item's strA000, not the
                                                            ' pattern's A000. For example, L040 1 with L041 3
                                                            ' gives row 1003, and the key is "0000000001" vbCr
                                                            ' strA000 vbCr "0000001003".
                                                            Dim strFix_A000 As String = intI000.ToString(New String("0"c, 10)) _
                                                                                & vbCr & strA000 _
                                                                                & vbCr & (.L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 * 1000 + .L041_分類数値_1_99).ToString(New String("0"c, 10))
                                                            ' 機械運転（明細）の取得
                                                            If _dicIndex_T150_L000_A000_L003.ContainsKey(strFix_A000) Then
                                                                intData_Index = _dicIndex_T150_L000_A000_L003(strFix_A000)
                                                                With _dsHyoujyun.T150(intData_Index)
                                                                    If Not .IsA001_単価表明細IDNull Then
                                                                        strA001_T150 = .A001_単価表明細ID
                                                                    Else
                                                                        strA001_T150 = Nothing
                                                                    End If
                                                                    If Not .IsA006_区分Null Then
                                                                        strA006_T150 = .A006_区分
                                                                    Else
                                                                        strA006_T150 = " "
                                                                    End If
                                                                    If Not .IsA007_標準ユーザーNull Then
                                                                        strA007_T150 = .A007_標準ユーザー
                                                                    Else
                                                                        strA007_T150 = " "
                                                                    End If
                                                                    If Not .IsA008_TypeNull Then
                                                                        strA008_T150 = .A008_Type
                                                                    Else
                                                                        strA008_T150 = strA008
                                                                    End If
                                                                    If strA008_T150 = " " Then
                                                                        strA008_T150 = strA008
                                                                    End If
                                                                    If Not .IsC010_数量Null Then
                                                                        decC010_T150 = .C010_数量
                                                                    Else
                                                                        decC010_T150 = 0
                                                                    End If
                                                                End With
                                                            End If

                                                        Case 20 To 99 ' 賃料　土木一般　世話役
                                                            If Not .IsA001_明細_IDNull Then
                                                                strA001_T150 = .A001_明細_ID
                                                            Else
                                                                strA001_T150 = Nothing
                                                            End If
                                                            If Not .IsA006_区分_ABCDEHIJ_D_HのみNull Then
                                                                strA006_T150 = .A006_区分_ABCDEHIJ_D_Hのみ
                                                            Else
                                                                strA006_T150 = " "
                                                            End If
                                                            If Not .IsA007_標準ユーザー_0ZNull Then
                                                                strA007_T150 = .A007_標準ユーザー_0Z
                                                            Else
                                                                strA007_T150 = " "
                                                            End If
                                                            If Not .IsA008_Type_KNU_D_Hのみなので全部Null Then
                                                                strA008_T150 = .A008_Type_KNU_D_Hのみなので全部
                                                            Else
                                                                strA008_T150 = strA008
                                                            End If
                                                            If strA008_T150 = " " Then
                                                                strA008_T150 = strA008
                                                            End If
                                                            Select Case .I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT
                                                                Case 1
                                                                    decC010_T150 = .C040_数量
                                                                Case Else

                                                            End Select

                                                    End Select

                                                    ' 追加（機械運転基礎単価・損料単価項目）

                                                    Select Case strA006_T150
                                                        ' This is the same D and H dispatch as in the first
                                                        ' pass, applied here to each row that is not the
                                                        ' quantity row.
                                                        Case "D"
                                                            If Not vmKisoTanka.AddNew_KisoTanka(
                                                                intL000,
                                                                intL001,
                                                                intL002_Child,
                                                                intI001,
                                                                intI002,
                                                                intL005,
                                                                strA001_T150,
                                                                strA006_T150,
                                                                strA007_T150,
                                                                strA008_T150,
                                                                dtmNendo,
                                                                intC,
                                                                intS,
                                                                decC010_T150) Then
                                                                Return False
                                                            End If
                                                        Case "H"
                                                            If Not vmSonryouTanka.AddNew_SonryouTanka(
                                                                intL000,
                                                                intL001,
                                                                intL002_Child,
                                                                intI001,
                                                                intI002,
                                                                intL005,
                                                                strA001_T150,
                                                                strA006_T150,
                                                                strA007_T150,
                                                                strA008_T150,
                                                                dtmNendo,
                                                                intC,
                                                                intS,
                                                                decC010_T150) Then
                                                                Return False
                                                            End If
                                                    End Select

                                                End If
                                            End If

                                        End With
                                    Next
                                End If

                            ' For a user pattern, the header came from T227, both passes read T227
                            ' groups, and detail rows come from the T250 index.
                            Case 2
                                ' For user patterns, the index returned by Get_KikaiUnten_Pattern
                                ' points into T227, and strA000_T127 then holds the T227 ID.
                                strA000_T127 = _dsUser.T227(intData_Hyoujyun_Index).A000_カウントID ' 単価表ユーザー
                                ' intI000 is still 2 here, so the group key uses L000 2, as in the
                                ' standard branch.
                                strKey1 = intI000.ToString(New String("0"c, 10)) _
                                                    & vbCr & strA000_T127
                                ' 機械運転（明細）の取得
                                blnSuuryou = False
                                ' These are the same two passes as the standard branch, reading
                                ' T227 and T250 instead of T127 and T150.
                                If _dicL003_T227_L000_A000.ContainsKey(strKey1) Then
                                    Dim dicL042_T227_L000_A000 As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T227_L000_A000(strKey1), System.Collections.Generic.SortedDictionary(Of String, Integer))
                                    For Each strKey1 In dicL042_T227_L000_A000.Keys
                                        intData_Index = dicL042_T227_L000_A000(strKey1)
                                        With _dsUser.T227(intData_Index)
                                            intI001 = .L003_行No
                                            If intI001 > 0 AndAlso Not .IsL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99Null Then
                                                If .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = 1 AndAlso
                                                        Not .IsL041_分類数値_1_99Null Then
                                                    If .L041_分類数値_1_99 = 1 Then
                                                        blnSuuryou = True
                                                        ' 初期化
                                                        strA001_T150 = Nothing
                                                        strA006_T150 = " "
                                                        strA007_T150 = " "
                                                        strA008_T150 = strA008
                                                        Select Case .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99
                                                            Case 1 To 19 ' 損料
                                                                intI000 = 1
                                                                Dim strFix_A000 As String = intI000.ToString(New String("0"c, 10)) _
                                                                                & vbCr & strA000 _
                                                                                & vbCr & (.L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 * 1000 + .L041_分類数値_1_99).ToString(New String("0"c, 10))
                                                                ' 機械運転（明細）の取得
                                                                If _dicIndex_T250_L000_A000_L003.ContainsKey(strFix_A000) Then
                                                                    ' This branch reads T250 for every detail key,
                                                                    ' whatever the side of strA000. A key that is not in
                                                                    ' the T250 index keeps the defaults and adds no
                                                                    ' child.
                                                                    intData_Index = _dicIndex_T250_L000_A000_L003(strFix_A000)
                                                                    With _dsUser.T250(intData_Index)
                                                                        If Not .IsA001_単価表明細IDNull Then
                                                                            strA001_T150 = .A001_単価表明細ID
                                                                        Else
                                                                            strA001_T150 = Nothing
                                                                        End If
                                                                        If Not .IsA006_区分Null Then
                                                                            strA006_T150 = .A006_区分
                                                                        Else
                                                                            strA006_T150 = " "
                                                                        End If
                                                                        If Not .IsA007_標準ユーザーNull Then
                                                                            strA007_T150 = .A007_標準ユーザー
                                                                        Else
                                                                            strA007_T150 = " "
                                                                        End If
                                                                        If Not .IsA008_TypeNull Then
                                                                            strA008_T150 = .A008_Type
                                                                        Else
                                                                            strA008_T150 = strA008
                                                                        End If
                                                                        If strA008_T150 = " " Then
                                                                            strA008_T150 = strA008
                                                                        End If
                                                                        If Not .IsC010_数量Null Then
                                                                            decC010_T150 = .C010_数量
                                                                        Else
                                                                            decC010_T150 = 0
                                                                        End If
                                                                    End With
                                                                End If

                                                            Case 20 To 99 ' 賃料　土木一般　世話役
                                                                If Not .IsA001_明細_IDNull Then
                                                                    strA001_T150 = .A001_明細_ID
                                                                Else
                                                                    strA001_T150 = Nothing
                                                                End If
                                                                If Not .IsA006_区分_ABCDEHIJ_D_HのみNull Then
                                                                    strA006_T150 = .A006_区分_ABCDEHIJ_D_Hのみ
                                                                Else
                                                                    strA006_T150 = " "
                                                                End If
                                                                If Not .IsA007_標準ユーザー_0ZNull Then
                                                                    strA007_T150 = .A007_標準ユーザー_0Z
                                                                Else
                                                                    strA007_T150 = " "
                                                                End If
                                                                If Not .IsA008_Type_KNU_D_Hのみなので全部Null Then
                                                                    strA008_T150 = .A008_Type_KNU_D_Hのみなので全部
                                                                Else
                                                                    strA008_T150 = strA008
                                                                End If
                                                                If strA008_T150 = " " Then
                                                                    strA008_T150 = strA008
                                                                End If
                                                                Select Case .I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT
                                                                    Case 1
                                                                        decC010_T150 = .C040_数量
                                                                    Case Else

                                                                End Select

                                                        End Select

                                                        ' 追加（機械運転基礎単価・損料単価項目）

                                                        Select Case strA006_T150
                                                            Case "D"
                                                                If Not vmKisoTanka.AddNew_KisoTanka(
                                                                    intL000,
                                                                    intL001,
                                                                    intL002_Child,
                                                                    intI001,
                                                                    intI002,
                                                                    intL005,
                                                                    strA001_T150,
                                                                    strA006_T150,
                                                                    strA007_T150,
                                                                    strA008_T150,
                                                                    dtmNendo,
                                                                    intC,
                                                                    intS,
                                                                    decC010_T150) Then
                                                                    Return False
                                                                End If
                                                            Case "H"
                                                                If Not vmSonryouTanka.AddNew_SonryouTanka(
                                                                    intL000,
                                                                    intL001,
                                                                    intL002_Child,
                                                                    intI001,
                                                                    intI002,
                                                                    intL005,
                                                                    strA001_T150,
                                                                    strA006_T150,
                                                                    strA007_T150,
                                                                    strA008_T150,
                                                                    dtmNendo,
                                                                    intC,
                                                                    intS,
                                                                    decC010_T150) Then
                                                                    Return False
                                                                End If
                                                        End Select

                                                        ' Ends the user first pass after the quantity row,
                                                        ' as in the standard branch.
                                                        Exit For
                                                    End If
                                                End If
                                            End If

                                        End With
                                    Next
                                End If

                                ' This is reset to 2 for the same reason as in the standard
                                ' branch.
                                intI000 = 2 ' 基礎単価・損料単価と数量
                                ' strA000_T127 holds the T227 header A000 here, so this key
                                ' selects the same user group again.
                                strKey1 = intI000.ToString(New String("0"c, 10)) _
                                            & vbCr & strA000_T127
                                ' 機械運転（明細）の取得
                                If _dicL003_T227_L000_A000.ContainsKey(strKey1) Then
                                    Dim dicL042_T227_L000_A000 As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T227_L000_A000(strKey1), System.Collections.Generic.SortedDictionary(Of String, Integer))
                                    For Each strKey1 In dicL042_T227_L000_A000.Keys
                                        intData_Index = dicL042_T227_L000_A000(strKey1)
                                        With _dsUser.T227(intData_Index)
                                            intI001 = .L003_行No
                                            If intI001 > 0 AndAlso Not .IsL040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99Null Then
                                                blnSuuryou = False
                                                If .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 = 1 AndAlso
                                                        Not .IsL041_分類数値_1_99Null Then
                                                    If .L041_分類数値_1_99 = 1 Then
                                                        blnSuuryou = True
                                                    End If
                                                End If
                                                If Not blnSuuryou Then
                                                    ' 初期化
                                                    strA001_T150 = Nothing
                                                    strA006_T150 = " "
                                                    strA007_T150 = " "
                                                    strA008_T150 = strA008
                                                    Select Case .L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99
                                                        Case 1 To 19 ' 損料
                                                            intI000 = 1
                                                            Dim strFix_A000 As String = intI000.ToString(New String("0"c, 10)) _
                                                                                & vbCr & strA000 _
                                                                                & vbCr & (.L040_分類_01_損料運転_02_損料供用_10_燃料_11_損耗費_12_賃料_20_土木一般世話役_99 * 1000 + .L041_分類数値_1_99).ToString(New String("0"c, 10))
                                                            ' 機械運転（明細）の取得
                                                            If _dicIndex_T250_L000_A000_L003.ContainsKey(strFix_A000) Then
                                                                intData_Index = _dicIndex_T250_L000_A000_L003(strFix_A000)
                                                                With _dsUser.T250(intData_Index)
                                                                    If Not .IsA001_単価表明細IDNull Then
                                                                        strA001_T150 = .A001_単価表明細ID
                                                                    Else
                                                                        strA001_T150 = Nothing
                                                                    End If
                                                                    If Not .IsA006_区分Null Then
                                                                        strA006_T150 = .A006_区分
                                                                    Else
                                                                        strA006_T150 = " "
                                                                    End If
                                                                    If Not .IsA007_標準ユーザーNull Then
                                                                        strA007_T150 = .A007_標準ユーザー
                                                                    Else
                                                                        strA007_T150 = " "
                                                                    End If
                                                                    If Not .IsA008_TypeNull Then
                                                                        strA008_T150 = .A008_Type
                                                                    Else
                                                                        strA008_T150 = strA008
                                                                    End If
                                                                    If strA008_T150 = " " Then
                                                                        strA008_T150 = strA008
                                                                    End If
                                                                    If Not .IsC010_数量Null Then
                                                                        decC010_T150 = .C010_数量
                                                                    Else
                                                                        decC010_T150 = 0
                                                                    End If
                                                                End With
                                                            End If

                                                        Case 20 To 99 ' 賃料　土木一般　世話役
                                                            If Not .IsA001_明細_IDNull Then
                                                                strA001_T150 = .A001_明細_ID
                                                            Else
                                                                strA001_T150 = Nothing
                                                            End If
                                                            If Not .IsA006_区分_ABCDEHIJ_D_HのみNull Then
                                                                strA006_T150 = .A006_区分_ABCDEHIJ_D_Hのみ
                                                            Else
                                                                strA006_T150 = " "
                                                            End If
                                                            If Not .IsA007_標準ユーザー_0ZNull Then
                                                                strA007_T150 = .A007_標準ユーザー_0Z
                                                            Else
                                                                strA007_T150 = " "
                                                            End If
                                                            If Not .IsA008_Type_KNU_D_Hのみなので全部Null Then
                                                                strA008_T150 = .A008_Type_KNU_D_Hのみなので全部
                                                            Else
                                                                strA008_T150 = strA008
                                                            End If
                                                            If strA008_T150 = " " Then
                                                                strA008_T150 = strA008
                                                            End If
                                                            Select Case .I040_使用数量_0_計算値_1_入力値_2_入力値OverAlpha_3_入力値OverBeta_4_入力値OverT
                                                                Case 1
                                                                    decC010_T150 = .C040_数量
                                                                Case Else

                                                            End Select

                                                    End Select

                                                    ' 追加（機械運転基礎単価・損料単価項目）

                                                    Select Case strA006_T150
                                                        Case "D"
                                                            If Not vmKisoTanka.AddNew_KisoTanka(
                                                                intL000,
                                                                intL001,
                                                                intL002_Child,
                                                                intI001,
                                                                intI002,
                                                                intL005,
                                                                strA001_T150,
                                                                strA006_T150,
                                                                strA007_T150,
                                                                strA008_T150,
                                                                dtmNendo,
                                                                intC,
                                                                intS,
                                                                decC010_T150) Then
                                                                Return False
                                                            End If
                                                        Case "H"
                                                            If Not vmSonryouTanka.AddNew_SonryouTanka(
                                                                intL000,
                                                                intL001,
                                                                intL002_Child,
                                                                intI001,
                                                                intI002,
                                                                intL005,
                                                                strA001_T150,
                                                                strA006_T150,
                                                                strA007_T150,
                                                                strA008_T150,
                                                                dtmNendo,
                                                                intC,
                                                                intS,
                                                                decC010_T150) Then
                                                                Return False
                                                            End If
                                                    End Select

                                                End If
                                            End If

                                        End With
                                    Next
                                End If

                        End Select
                    End If
                Else
                    ' Get_KikaiUnten_Pattern has already logged its own exception, so this throw
                    ' makes the Catch log a second warning for the same problem.
                    Throw New ApplicationException("機械運転パターンがありません。")
                End If
            End If
#End Region

            ' Reached after both passes, or when row 0 gave no A001, or when no pattern header
            ' matched.
            AddNew_KikaiUnten_Meisai = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            AddNew_KikaiUnten_Meisai = False
        End Try

    End Function

    ''' <summary>
    ''' Finds the pattern row for strA001 that is valid on dtmNendo, checking T154 (standard) and
    ''' then T254 (user). intHyoujyun_User_FukuSuu comes back as 1 for standard, 2 for user, or -1
    ''' for none. The two indexes point into T154 and T254. The function returns False only on an
    ''' exception. No match returns True with blnData False.
    ''' </summary>
    Public Function Get_KikaiUnten_Meisyou(
                ByVal intL000 As Integer,
                ByVal intL001 As Integer,
                ByVal strA001 As String,
                ByVal dtmNendo As Date,
                ByRef intHyoujyun_User_FukuSuu As Integer,
                ByRef intData_Hyoujyun_Index As Integer,
                ByRef intData_User_Index As Integer,
                ByRef intData_FukuSuu_Index As Integer,
                ByRef blnData As Boolean) As Boolean

        ' Holds each "D000 vbCr D001" range key while the ranges are scanned.
        Dim strMatchCheck1 As String
        Dim datMatchCheckTemp1 As Date
        Dim datMatchCheckTemp2 As Date
        Dim strKey1 As String
        Dim strKey2 As String
        ' Receives L000 parsed back from a matched key, because the loaders take L000 as a number.
        Dim intA000 As Integer
        Dim strA000 As String
        Dim strA004 As String
        Dim intRow As Integer
        ' Reused. It first holds the standard range map being scanned, then any new range map
        ' built when an A004 group is loaded further down.
        Dim dicSub11 As System.Collections.Generic.Dictionary(Of String, String)
        Dim dicSub12 As System.Collections.Generic.Dictionary(Of String, String)

        Try
            ' 初期化
            strKey1 = ""
            strKey2 = ""
            strA000 = ""
            intA000 = 1
            strA004 = ""
            ' 戻り値
            intHyoujyun_User_FukuSuu = -1
            intData_Hyoujyun_Index = -1
            intData_User_Index = -1
            intData_FukuSuu_Index = -1
            blnData = False

#Region "単価表（標準）の取得"
            ' 明細(標準)
            intA000 = 1
            ' The first use of strA001 loads the standard pattern rows with A004 = strA001 under
            ' L000 1 and registers them under strA001.
            If Not _dicL000_A000_T154_A004_D000_D001.ContainsKey(strA001) Then
                ' The loader's result is not checked. The ContainsKey test below treats a failed
                ' load the same as a pattern with no rows.
                Call Get_KikaiUnten_Meisyou_Hyoujyun(   ' 傘下の明細(標準)を取得
                                intA000,
                                strA001)
            End If
            strKey1 = ""
            If _dicL000_A000_T154_A004_D000_D001.ContainsKey(strA001) Then
                ' The value is the Dictionary(Of String, String) built by
                ' Get_KikaiUnten_Meisyou_Hyoujyun or by the A004 load in the user branch below.
                dicSub11 = CType(_dicL000_A000_T154_A004_D000_D001(strA001), System.Collections.Generic.Dictionary(Of String, String))
                ' There is no Exit For. When several ranges contain dtmNendo, the last match in
                ' enumeration order sets the outputs, and every match loads its detail data.
                For Each strMatchCheck1 In dicSub11.Keys
                    ' The dates were written with ToString("yyyy/MM/dd"), where "/" stands for the
                    ' current culture's date separator, and Date.TryParse reads them back under
                    ' the same culture. A range whose text does not parse is skipped.
                    Dim ss11 As String() = strMatchCheck1.Split(CChar(vbCr))
                    If Date.TryParse(ss11(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss11(1), datMatchCheckTemp2) Then
                        ' Both ends of the validity range are inclusive.
                        If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                            ' strKey1 is set before the index check. A matching range whose key is
                            ' missing from the T154 index therefore still counts as the standard
                            ' key for the user search below, although it sets no kind.
                            strKey1 = dicSub11(strMatchCheck1)
                            If _dicIndex_T154_L000_A000.ContainsKey(strKey1) Then
                                intHyoujyun_User_FukuSuu = 1
                                intData_Hyoujyun_Index = _dicIndex_T154_L000_A000(strKey1)
                                blnData = True
                                Dim ss12 As String() = strKey1.Split(CChar(vbCr))
                                ' For example, "0000000001" parses back to 1, so a match
                                ' registered under L000 1 loads its data with L000 1.
                                Integer.TryParse(ss12(0), intA000)
                                strA000 = ss12(1)
                                ' Loads the detail, variables, conditions and links for the
                                ' matched A000. The result is not checked, so a failed load still
                                ' leaves the match in place.
                                Call Get_KikaiUnten_Data_Hyoujyun( ' 傘下の明細(標準)を取得
                                    intA000,
                                    strA000)
                            End If
                        End If
                    End If
                Next
            End If
            ' strKey1 is the last matched standard key, or empty when nothing matched. Only a
            ' match looks for a user row that has the same L000 and A000 key.
            If Not String.IsNullOrEmpty(strKey1) Then
                ' A user row already indexed under the same key is taken directly, without
                ' fetching.
                If _dicIndex_T254_L000_A000.ContainsKey(strKey1) Then
                    intData_User_Index = _dicIndex_T254_L000_A000(strKey1)
                Else
                    Dim ss11 As String() = strKey1.Split(CChar(vbCr))
                    Integer.TryParse(ss11(0), intA000)
                    strA000 = ss11(1)
                    ' The T254 row count before the fill. If exactly one row arrives, it sits at
                    ' this position.
                    Dim intCount As Integer = _dsUser.T254.Count
                    If _dmUser.T254_FillBy_L000_A000(
                                _dsUser,
                                intA000,
                                strA000,
                                False) Then

                        ' The row at position intCount is used only when the fill added exactly
                        ' one row. Zero or several new rows skip the A004 group load and leave
                        ' intData_User_Index at -1.
                        If intCount = _dsUser.T254.Count - 1 Then
                            ' The A004 of that single fetched row names the group of user rows
                            ' loaded next.
                            strA004 = _dsUser.T254.Item(intCount).A004_単価表標準ID
                            ' After this fill, the indexing loop starts at the index's own count,
                            ' not at intCount. The row fetched by A000 is not indexed yet, so it
                            ' is picked up together with the A004 rows, provided the index matched
                            ' the table before the fill.
                            If _dmUser.T254_FillBy_L000_A004(
                                _dsUser,
                                intA000,
                                strA004,
                                False) Then

                                ' パターンディクショナリーの項目追加
                                dicSub11 = New System.Collections.Generic.Dictionary(Of String, String)
                                ' Every user row that shares this A004 is indexed and registered.
                                ' The one with the same key as the standard match becomes
                                ' intData_User_Index.
                                For intRow = _dicIndex_T254_L000_A000.Count To _dsUser.T254.Count - 1
                                    strKey2 = _dsUser.T254(intRow).L000_設計書No.ToString(New String("0"c, 10)) _
                                                & vbCr & _dsUser.T254(intRow).A000_単価表カウントID
                                    _dicIndex_T254_L000_A000.Add(strKey2, intRow)
                                    datMatchCheckTemp1 = _dsUser.T254(intRow).D000_運用開始年月
                                    datMatchCheckTemp2 = _dsUser.T254(intRow).D001_有効終了年月
                                    ' A second row in this group with the same start and end dates
                                    ' makes Add throw, and the whole lookup then returns False.
                                    dicSub11.Add(datMatchCheckTemp1.ToString(("yyyy/MM/dd")) & vbCr & datMatchCheckTemp2.ToString(("yyyy/MM/dd")), strKey2)
                                    ' Compares with the key rebuilt from the standard match, for
                                    ' example "0000000001" vbCr followed by the matched A000.
                                    If strKey2 = intA000.ToString(New String("0"c, 10)) & vbCr & strA000 Then
                                        intData_User_Index = intRow
                                    End If
                                Next
                                ' Add throws if strA004 is already registered, and the Catch then
                                ' makes the whole lookup return False.
                                _dicL000_A000_T254_A004_D000_D001.Add(
                                    strA004,
                                    dicSub11)
                            End If
                        End If
                    End If
                End If
            End If
#End Region
#Region "単価表（ユーザー）の取得"

            ' 明細(ユーザー)
            intA000 = 1
            ' The user rows with A004 = strA001 are loaded on first use, as on the standard side.
            If Not _dicL000_A000_T254_A004_D000_D001.ContainsKey(strA001) Then
                Call Get_KikaiUnten_Meisyou_User(   ' 傘下の明細(ユーザー)を取得
                                intA000,
                                strA001)
            End If
            ' The standard match key is cleared here, so from this point strKey1 only ever holds a
            ' user match.
            strKey1 = ""
            If _dicL000_A000_T254_A004_D000_D001.ContainsKey(strA001) Then
                dicSub12 = CType(_dicL000_A000_T254_A004_D000_D001(strA001), System.Collections.Generic.Dictionary(Of String, String))
                For Each strMatchCheck2 As String In dicSub12.Keys
                    Dim ss11 As String() = strMatchCheck2.Split(CChar(vbCr))
                    If Date.TryParse(ss11(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss11(1), datMatchCheckTemp2) Then
                        ' The validity check is the same as on the standard side, and it is
                        ' likewise inclusive with the last match winning.
                        If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                            ' As on the standard side, strKey1 takes the mapped key before the
                            ' index check.
                            strKey1 = dicSub12(strMatchCheck2)
                            If _dicIndex_T254_L000_A000.ContainsKey(strKey1) Then
                                ' A user match overrides the standard result and sets the kind to
                                ' 2 even when a standard row matched above.
                                intHyoujyun_User_FukuSuu = 2
                                ' This overwrites any user index already set through the standard
                                ' match above.
                                intData_User_Index = _dicIndex_T254_L000_A000(strKey1)
                                blnData = True
                                Dim ss12 As String() = strKey1.Split(CChar(vbCr))
                                Integer.TryParse(ss12(0), intA000)
                                strA000 = ss12(1)
                                ' Loads the detail, variables, conditions and links for the user
                                ' A000. The result is not checked.
                                Call Get_KikaiUnten_Data_User( ' 傘下の明細(ユーザー)を取得
                                    intA000,
                                    strA000)
                            End If
                        End If
                    End If
                Next
            End If

            ' strKey1 holds the last user range match here, or is empty when no user range
            ' contained dtmNendo.
            If Not String.IsNullOrEmpty(strKey1) Then
                Dim ss11 As String() = strKey1.Split(CChar(vbCr))
                Integer.TryParse(ss11(0), intA000)
                strA000 = ss11(1)
                ' When the matched user A000 has 0 as its second character, the T154 row with the
                ' same key is located. If it is not yet indexed, it and its A004 group are loaded
                ' the same way as the user rows above.
                If strA000.Substring(1, 1) = "0" Then
                    ' A standard row that is already indexed is taken directly.
                    If _dicIndex_T154_L000_A000.ContainsKey(strKey1) Then
                        intData_Hyoujyun_Index = _dicIndex_T154_L000_A000(strKey1)
                    Else
                        ' This is the same count-before-fill check as on the user side, now for
                        ' T154.
                        Dim intCount As Integer = _dsHyoujyun.T154.Count
                        If _dmHyoujyun.T154_FillBy_L000_A000(
                                    _dsHyoujyun,
                                    intA000,
                                    strA000,
                                    False) Then

                            ' As above, only a fill that added exactly one row continues to the
                            ' A004 group.
                            If intCount = _dsHyoujyun.T154.Count - 1 Then
                                strA004 = _dsHyoujyun.T154.Item(intCount).A004_単価表標準ID
                                If _dmHyoujyun.T154_FillBy_L000_A004(
                                        _dsHyoujyun,
                                        intA000,
                                        strA004,
                                        False) Then

                                    ' パターンディクショナリーの項目追加
                                    dicSub11 = New System.Collections.Generic.Dictionary(Of String, String)
                                    ' Indexes each new T154 row from the index's own count,
                                    ' including the one fetched by A000. Their ranges are
                                    ' registered under the A004 in the standard range dictionary.
                                    For intRow = _dicIndex_T154_L000_A000.Count To _dsHyoujyun.T154.Count - 1
                                        strKey2 = _dsHyoujyun.T154(intRow).L000_設計書No.ToString(New String("0"c, 10)) _
                                                    & vbCr & _dsHyoujyun.T154(intRow).A000_単価表カウントID
                                        _dicIndex_T154_L000_A000.Add(strKey2, intRow)
                                        datMatchCheckTemp1 = _dsHyoujyun.T154(intRow).D000_運用開始年月
                                        datMatchCheckTemp2 = _dsHyoujyun.T154(intRow).D001_有効終了年月
                                        dicSub11.Add(datMatchCheckTemp1.ToString(("yyyy/MM/dd")) & vbCr & datMatchCheckTemp2.ToString(("yyyy/MM/dd")), strKey2)
                                        If strKey2 = intA000.ToString(New String("0"c, 10)) & vbCr & strA000 Then
                                            intData_Hyoujyun_Index = intRow
                                        End If
                                    Next
                                    ' Add throws when this A004 was already registered, and the
                                    ' lookup then returns False.
                                    _dicL000_A000_T154_A004_D000_D001.Add(
                                        strA004,
                                        dicSub11)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

#End Region

            ' The result is True even when nothing matched, and blnData carries that outcome.
            Get_KikaiUnten_Meisyou = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Meisyou = False
        End Try

    End Function

    ''' <summary>
    ''' Loads T154 rows with A004 = strA001, indexes them by L000 and A000, and registers their
    ''' validity ranges under strA001. The entry is registered even when no rows were added, which
    ''' caches an empty result. A failed fill registers nothing, so the next call fetches again.
    ''' Callers check ContainsKey first, because a second Add under strA001 throws.
    ''' </summary>
    Public Function Get_KikaiUnten_Meisyou_Hyoujyun(
                ByVal intL000 As Integer,
                ByVal strA001 As String) As Boolean

        Try
            Dim strKey1 As String = ""

            Dim dicSub11 As System.Collections.Generic.Dictionary(Of String, String)
            ' 明細(標準)
            If _dmHyoujyun.T154_FillBy_L000_A004(
                _dsHyoujyun,
                intL000,
                strA001,
                False) Then

                Dim datMatchCheckTemp1 As Date
                Dim datMatchCheckTemp2 As Date

                ' パターンディクショナリーの項目追加
                dicSub11 = New System.Collections.Generic.Dictionary(Of String, String)
                ' Starts at the index's count, so only rows that are not yet indexed are
                ' processed. The rows the fill added are taken to be exactly the rows from that
                ' position on.
                For intRow = _dicIndex_T154_L000_A000.Count To _dsHyoujyun.T154.Count - 1
                    ' For L000 1 and A000 <id>, the key is "0000000001" vbCr "<id>".
                    strKey1 = _dsHyoujyun.T154(intRow).L000_設計書No.ToString(New String("0"c, 10)) _
                                & vbCr & _dsHyoujyun.T154(intRow).A000_単価表カウントID
                    ' Adding a key that is already indexed throws. The Catch then returns False
                    ' with strA001 unregistered, so the next call fills again.
                    _dicIndex_T154_L000_A000.Add(strKey1, intRow)
                    datMatchCheckTemp1 = _dsHyoujyun.T154(intRow).D000_運用開始年月
                    datMatchCheckTemp2 = _dsHyoujyun.T154(intRow).D001_有効終了年月
                    ' Two rows of one A004 with the same start and end dates make Add throw.
                    dicSub11.Add(datMatchCheckTemp1.ToString(("yyyy/MM/dd")) & vbCr & datMatchCheckTemp2.ToString(("yyyy/MM/dd")), strKey1)
                Next
                ' This is registered only after all rows were indexed, so a throw inside the loop
                ' leaves no entry under strA001.
                _dicL000_A000_T154_A004_D000_D001.Add(
                    strA001,
                    dicSub11)
            End If

            Get_KikaiUnten_Meisyou_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Meisyou_Hyoujyun = False
        End Try

    End Function

    ''' <summary>
    ''' This is the user counterpart for T254. It shares _dicIndex_T254_L000_A000 with the
    ''' A000-based load in Get_KikaiUnten_Meisyou, so both must keep that index in table order.
    ''' </summary>
    Public Function Get_KikaiUnten_Meisyou_User(
                ByVal intL000 As Integer,
                ByVal strA001 As String) As Boolean

        Try
            Dim strKey1 As String

            Dim dicSub12 As System.Collections.Generic.Dictionary(Of String, String)

            ' 明細(ユーザー)
            strKey1 = ""
            ' Fills T254 rows with A004 = strA001 under intL000 into _dsUser. A failed fill
            ' registers nothing and the function still returns True.
            If _dmUser.T254_FillBy_L000_A004(
                _dsUser,
                intL000,
                strA001,
                False) Then

                Dim datMatchCheckTemp1 As Date
                Dim datMatchCheckTemp2 As Date
                ' パターンディクショナリーの項目追加
                dicSub12 = New System.Collections.Generic.Dictionary(Of String, String)
                ' This is the same incremental indexing rule as for T150.
                For intRow = _dicIndex_T254_L000_A000.Count To _dsUser.T254.Count - 1
                    strKey1 = _dsUser.T254(intRow).L000_設計書No.ToString(New String("0"c, 10)) _
                                & vbCr & _dsUser.T254(intRow).A000_単価表カウントID
                    _dicIndex_T254_L000_A000.Add(strKey1, intRow)
                    datMatchCheckTemp1 = _dsUser.T254(intRow).D000_運用開始年月
                    datMatchCheckTemp2 = _dsUser.T254(intRow).D001_有効終了年月
                    dicSub12.Add(datMatchCheckTemp1.ToString(("yyyy/MM/dd")) & vbCr & datMatchCheckTemp2.ToString(("yyyy/MM/dd")), strKey1)
                Next
                ' Add throws when strA001 was already registered, for example by the A004 load in
                ' Get_KikaiUnten_Meisyou. The ContainsKey check before the call guards against
                ' that in normal use.
                _dicL000_A000_T254_A004_D000_D001.Add(
                    strA001,
                    dicSub12)
            End If
            Get_KikaiUnten_Meisyou_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Meisyou_User = False
        End Try
    End Function

    ''' <summary>
    ''' Copies the item-level fields of a standard pattern row into T040 and marks the item as
    ''' standard with "0". A name or specification that is present becomes an entry in M032, keyed
    ''' by the first four characters of its column name. Null source fields leave the T040 field as
    ''' it was.
    ''' </summary>
    Public Function Set_KikaiUnten_Meisyou_Hyoujyun(
                        ByRef recT040 As DalvoNor.Model.DataSet_Sekkeisyo.T040Row,
                        ByVal recT154 As DalvoNor.Model.DataSet_Hyoujyun.T154Row) As Boolean

        Try
            Dim ss As New DalviLin
            ' A new, empty T040 table is created only to read column names from.
            Dim dt040 As New DalvoNor.Model.DataSet_Sekkeisyo.T040DataTable
            ' m031 starts as Nothing and gathers the name and specification entries.
            Dim m031 As String

            ' 項目データ項目（単価表(標準))
            recT040.A003_ユーザー_標準ユーザー = "0"
            If Not recT154.IsA004_単価表標準IDNull Then recT040.A004_ユーザーID = recT154.A004_単価表標準ID
            ' A006 is always J after this call, which replaces the strA006 written earlier in
            ' AddNew_KikaiUnten.
            recT040.A006_区分 = "J"
            recT040.A007_標準ユーザー = "0"
            If Not recT154.IsA010_カナ名Null Then recT040.A010_カナ名 = recT154.A010_カナ名
            ' 列名の先頭4文字をキーとして設定
            If Not recT154.IsA011_名称Null Then m031 = ss.PrmSet(m031, dt040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT154.A011_名称)
            ' For example, the column A012_規格 gives the prefix "A012", so the entry passed on is
            ' "A012=" followed by the specification text.
            If Not recT154.IsA012_規格Null Then m031 = ss.PrmSet(m031, dt040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT154.A012_規格)
            ' If both the name and the specification are null, M032 receives Nothing.
            recT040.M032_M_予備1 = m031
            If Not recT154.IsA013_備考Null Then recT040.A013_備考 = recT154.A013_備考
            If Not recT154.IsA014_単位Null Then recT040.A014_単位 = recT154.A014_単位
            If Not recT154.IsA015_キーワードNull Then recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT154.A015_キーワード
            ' The update date is copied from the pattern row as well, when it has one.
            If Not recT154.IsD010_更新日Null Then recT040.D010_更新日 = recT154.D010_更新日

            Set_KikaiUnten_Meisyou_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Set_KikaiUnten_Meisyou_Hyoujyun = False
        End Try
    End Function

    ''' <summary>
    ''' This is the user counterpart. It performs the same copy from a T254 row, with "Z" marking
    ''' the item as user.
    ''' </summary>
    Public Function Set_KikaiUnten_Meisyou_User(
                        ByRef recT040 As DalvoNor.Model.DataSet_Sekkeisyo.T040Row,
                        ByVal recT254 As DalvoNor.Model.DataSet_User.T254Row) As Boolean

        Try
            Dim ss As New DalviLin
            Dim dt040 As New DalvoNor.Model.DataSet_Sekkeisyo.T040DataTable
            Dim m031 As String

            ' 項目データ項目（単価表（ユーザー))
            recT040.A003_ユーザー_標準ユーザー = "Z"
            If Not recT254.IsA004_単価表標準IDNull Then recT040.A004_ユーザーID = recT254.A004_単価表標準ID
            ' A006 is always J here as well, as in the standard version.
            recT040.A006_区分 = "J"
            recT040.A007_標準ユーザー = "Z"
            If Not recT254.IsA010_カナ名Null Then recT040.A010_カナ名 = recT254.A010_カナ名
            ' 列名の先頭4文字をキーとして設定
            If Not recT254.IsA011_名称Null Then m031 = ss.PrmSet(m031, dt040.A011_名称Column.ColumnName.Substring(0, 4) & "=" & recT254.A011_名称)
            If Not recT254.IsA012_規格Null Then m031 = ss.PrmSet(m031, dt040.A012_規格Column.ColumnName.Substring(0, 4) & "=" & recT254.A012_規格)
            recT040.M032_M_予備1 = m031
            If Not recT254.IsA013_備考Null Then recT040.A013_備考 = recT254.A013_備考
            If Not recT254.IsA014_単位Null Then recT040.A014_単位 = recT254.A014_単位
            If Not recT254.IsA015_キーワードNull Then recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT254.A015_キーワード
            If Not recT254.IsD010_更新日Null Then recT040.D010_更新日 = recT254.D010_更新日

            Set_KikaiUnten_Meisyou_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Set_KikaiUnten_Meisyou_User = False
        End Try
    End Function

    ''' <summary>
    ''' Loads and indexes the four standard tables for one L000 and A000, and stops at the first
    ''' step that fails.
    ''' </summary>
    Public Function Get_KikaiUnten_Data_Hyoujyun(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String

        Try
            ' For L000 1 and A000 <id>, the marker key is "0000000001" vbCr "<id>" vbCr
            ' "0000000000".
            strKey = intL000.ToString(New String("0"c, 10)) _
                        & vbCr & strA000 _
                        & vbCr & (0).ToString(New String("0"c, 10)) ' 最上位階層の一行

            ' Row 0 of this L000 and A000 in T150 acts as the loaded marker. Once it is indexed,
            ' detail, variables, conditions and links are all treated as loaded and nothing is
            ' fetched. A failure in a later step returns False but leaves the earlier tables
            ' indexed, so a partly loaded set is not retried after row 0 is in. If the fetched
            ' detail has no row 0, this check never succeeds and every call fetches again.
            If Not _dicIndex_T150_L000_A000_L003.ContainsKey(strKey) Then
                ' 明細
                If Not Get_KikaiUnten_Meisai_Hyoujyun(
                        intL000,
                        strA000) Then
                    ' A failed detail load stops here, so variables, conditions and links are not
                    ' attempted.
                    Return False
                End If

                ' 変数
                If Not Get_KikaiUnten_Property_Hyoujyun(
                        intL000,
                        strA000) Then
                    Return False
                End If

                ' 条件
                If Not Get_KikaiUnten_Jyouken_Hyoujyun(
                        intL000,
                        strA000) Then
                    Return False
                End If

                ' つなぎ
                If Not Get_KikaiUnten_Tunagi_Hyoujyun(
                        intL000,
                        strA000) Then
                    Return False
                End If
            End If

            Get_KikaiUnten_Data_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Data_Hyoujyun = False
        End Try

    End Function

    ''' <summary>
    ''' Fills the T150 rows for one L000 and A000 and indexes them twice: by full key in
    ''' _dicIndex_T150_L000_A000_L003, and grouped per L000 and A000 in _dicL003_T150_L000_A000.
    ''' </summary>
    Public Function Get_KikaiUnten_Meisai_Hyoujyun(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転(標準)_明細

            ' 初期化
            strKey = ""
            ' The fill adds rows to _dsHyoujyun.T150. If it reports failure, nothing is indexed
            ' and the method still returns True.
            If _dmHyoujyun.T150_FillBy_L000_A000(
                _dsHyoujyun,
                intL000,
                strA000,
                False) Then

                ' Indexing is incremental. Rows before the dictionary's count are taken as already
                ' indexed, and only rows from that position to the end of T150 are added. This
                ' holds only while every T150 row is indexed exactly once, in table order, and the
                ' fill leaves earlier rows where they are. If the table gains rows any other way,
                ' row positions and keys fall out of step.
                For intRow = _dicIndex_T150_L000_A000_L003.Count To _dsHyoujyun.T150.Count - 1
                    With _dsHyoujyun.T150(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        ' For example, a row with L000 1, A000 <id> and row 12 gives "0000000001"
                        ' vbCr "<id>" vbCr "0000000012".
                        strKey = strKey & vbCr & .L003_単価表行.ToString(New String("0"c, 10))
                    End With
                    ' A duplicate key makes Add throw. The Catch then returns False, and the rows
                    ' after it in this fill stay unindexed.
                    _dicIndex_T150_L000_A000_L003.Add(
                        strKey,
                        intRow)
                    With _dsHyoujyun.T150(intRow)
                        ' The grouping key drops the row number, so all rows of one L000 and A000
                        ' share it.
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                    End With
                    If _dicL003_T150_L000_A000.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T150_L000_A000(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        ' The group is changed in place. A duplicate row number within one group
                        ' makes Add throw.
                        sdct.Add(
                            _dsHyoujyun.T150(intRow).L003_単価表行.ToString(New String("0"c, 10)),
                            intRow)
                        ' The group was already changed through the reference, and this store puts
                        ' the same object back.
                        _dicL003_T150_L000_A000(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                        _dsHyoujyun.T150(intRow).L003_単価表行.ToString(New String("0"c, 10)),
                        intRow)
                        ' The first row of a group creates the group.
                        _dicL003_T150_L000_A000.Add(
                        strKey,
                        sdct)
                    End If
                Next
            End If
            Get_KikaiUnten_Meisai_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Meisai_Hyoujyun = False
        End Try

    End Function

    ''' <summary>
    ''' Indexes the T151 variable rows. I000 and I001 are padded to 5 digits and row numbers to 10.
    ''' For example, I000 3 with I001 12 gives "00003" and "00012" in the key.
    ''' </summary>
    Public Function Get_KikaiUnten_Property_Hyoujyun(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転(標準)_変数
            strKey = ""
            ' Fills the T151 formula-variable rows for one L000 and A000 into _dsHyoujyun.
            If _dmHyoujyun.T151_FillBy_L000_A000(
                _dsHyoujyun,
                intL000,
                strA000,
                False) Then ' T151_単価表の計算式（標準採用列）

                ' This is the same incremental indexing rule as for T150.
                For intRow = _dicIndex_T151_L000_A000_L003_I000_I001_L004.Count To _dsHyoujyun.T151.Count - 1
                    With _dsHyoujyun.T151(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        strKey = strKey & vbCr & .L003_単価表行.ToString(New String("0"c, 10))
                        ' I000 and I001 take 5 digits here, unlike the 10 digits used for row
                        ' numbers. A lookup must pad each part to its own width.
                        strKey = strKey & vbCr & .I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報.ToString(New String("0"c, 5))
                        strKey = strKey & vbCr & .I001_インデックス.ToString(New String("0"c, 5))
                        strKey = strKey & vbCr & .L004_区分行.ToString(New String("0"c, 10))
                    End With
                    _dicIndex_T151_L000_A000_L003_I000_I001_L004.Add(
                        strKey,
                        intRow)
                Next
            End If
            Get_KikaiUnten_Property_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Property_Hyoujyun = False
        End Try

    End Function

    Public Function Get_KikaiUnten_Jyouken_Hyoujyun(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転(標準)_条件
            strKey = ""
            If _dmHyoujyun.T152_FillBy_L000_A000(
                _dsHyoujyun,
                intL000,
                strA000,
                False) Then

                ' This is the same incremental indexing rule. The key here ends with the condition
                ' ID instead of a row number.
                For intRow = _dicIndex_T152_L000_A000_L003.Count To _dsHyoujyun.T152.Count - 1
                    With _dsHyoujyun.T152(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        ' For condition ID 7, the last part of the key is "0000000007".
                        strKey = strKey & vbCr & .L003_条件表カウントID.ToString(New String("0"c, 10))
                    End With
                    _dicIndex_T152_L000_A000_L003.Add(
                        strKey,
                        intRow)
                Next
            End If
            Get_KikaiUnten_Jyouken_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Jyouken_Hyoujyun = False
        End Try

    End Function

    Public Function Get_KikaiUnten_Tunagi_Hyoujyun(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転(標準)_つなぎ
            strKey = ""
            If _dmHyoujyun.T153_FillBy_L000_A000(
                _dsHyoujyun,
                intL000,
                strA000,
                False) Then ' T153_単価表のつなぎ（標準採用列）

                ' The same incremental rule applies here: only rows from the index's count onward
                ' are added.
                For intRow = _dicIndex_T153_L000_A000_I000_L010_L003_L011.Count To _dsHyoujyun.T153.Count - 1
                    With _dsHyoujyun.T153(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        ' The key order is L000, A000, I000, L010, L003, L011. Lookups must join
                        ' the parts in this same order.
                        strKey = strKey & vbCr & .I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位.ToString(New String("0"c, 5))
                        strKey = strKey & vbCr & .L010_親ID.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .L003_行.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .L011_子ID.ToString(New String("0"c, 10))
                    End With
                    _dicIndex_T153_L000_A000_I000_L010_L003_L011.Add(
                        strKey,
                        intRow)
                Next
            End If
            Get_KikaiUnten_Tunagi_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Tunagi_Hyoujyun = False
        End Try

    End Function

    ''' <summary>
    ''' This is the user counterpart of Get_KikaiUnten_Data_Hyoujyun. Row 0 of T250 is its loaded
    ''' marker, with the same partial-load behaviour.
    ''' </summary>
    Public Function Get_KikaiUnten_Data_User(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String

        Try
            ' This is the same marker key as in the standard loader, checked against the T250
            ' index.
            strKey = intL000.ToString(New String("0"c, 10)) _
                        & vbCr & strA000 _
                        & vbCr & (0).ToString(New String("0"c, 10)) ' 最上位階層の一行

            If Not _dicIndex_T250_L000_A000_L003.ContainsKey(strKey) Then
                ' 明細
                If Not Get_KikaiUnten_Meisai_User(
                        intL000,
                        strA000) Then
                    ' Stops at the first failing step, as on the standard side.
                    Return False
                End If

                ' 変数
                If Not Get_KikaiUnten_Property_User(
                        intL000,
                        strA000) Then
                    Return False
                End If

                ' 条件
                If Not Get_KikaiUnten_Jyouken_User(
                        intL000,
                        strA000) Then
                    Return False
                End If

                ' つなぎ
                If Not Get_KikaiUnten_Tunagi_User(
                        intL000,
                        strA000) Then
                    Return False
                End If
            End If

            Get_KikaiUnten_Data_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Data_User = False
        End Try

    End Function

    Public Function Get_KikaiUnten_Meisai_User(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転（ユーザー)_明細

            ' 初期化
            strKey = ""
            ' Fills T250 rows into _dsUser. A failed fill indexes nothing and still returns True.
            If _dmUser.T250_FillBy_L000_A000(
                _dsUser,
                intL000,
                strA000,
                False) Then

                ' This is the same incremental indexing rule as for T150, applied to T250.
                For intRow = _dicIndex_T250_L000_A000_L003.Count To _dsUser.T250.Count - 1
                    With _dsUser.T250(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        strKey = strKey & vbCr & .L003_単価表行.ToString(New String("0"c, 10))
                    End With
                    ' A duplicate key throws, and the rows after it in this fill stay unindexed.
                    _dicIndex_T250_L000_A000_L003.Add(
                        strKey,
                        intRow)
                    With _dsUser.T250(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                    End With
                    If _dicL003_T250_L000_A000.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T250_L000_A000(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        sdct.Add(
                            _dsUser.T250(intRow).L003_単価表行.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_T250_L000_A000(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                            _dsUser.T250(intRow).L003_単価表行.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_T250_L000_A000.Add(
                        strKey,
                        sdct)
                    End If
                Next
            End If

            Get_KikaiUnten_Meisai_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Meisai_User = False
        End Try

    End Function

    Public Function Get_KikaiUnten_Property_User(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転（ユーザー)_変数
            strKey = ""
            If _dmUser.T251_FillBy_L000_A000(
                _dsUser,
                intL000,
                strA000,
                False) Then ' T251_単価表の計算式（ユーザー採用列）

                ' This uses the same incremental rule and the same key layout as for T151.
                For intRow = _dicIndex_T251_L000_A000_L003_I000_I001_L004.Count To _dsUser.T251.Count - 1
                    With _dsUser.T251(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        strKey = strKey & vbCr & .L003_単価表行.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報.ToString(New String("0"c, 5))
                        strKey = strKey & vbCr & .I001_インデックス.ToString(New String("0"c, 5))
                        strKey = strKey & vbCr & .L004_区分行.ToString(New String("0"c, 10))
                    End With
                    _dicIndex_T251_L000_A000_L003_I000_I001_L004.Add(
                        strKey,
                        intRow)
                Next
            End If
            Get_KikaiUnten_Property_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Property_User = False
        End Try

    End Function

    Public Function Get_KikaiUnten_Jyouken_User(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転（ユーザー)_条件
            strKey = ""
            If _dmUser.T252_FillBy_L000_A000(
                _dsUser,
                intL000,
                strA000,
                False) Then

                ' The key layout is the same as for T152: L000, A000 and the 10-digit condition
                ' ID.
                For intRow = _dicIndex_T252_L000_A000_L003.Count To _dsUser.T252.Count - 1
                    With _dsUser.T252(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        strKey = strKey & vbCr & .L003_条件表カウントID.ToString(New String("0"c, 10))
                    End With
                    _dicIndex_T252_L000_A000_L003.Add(
                        strKey,
                        intRow)
                Next
            End If
            Get_KikaiUnten_Jyouken_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Jyouken_User = False
        End Try

    End Function

    Public Function Get_KikaiUnten_Tunagi_User(
                        ByVal intL000 As Integer,
                        ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Try
            ' ディクショナリーの設定：機械運転（ユーザー)_つなぎ
            strKey = ""
            If _dmUser.T253_FillBy_L000_A000(
                _dsUser,
                intL000,
                strA000,
                False) Then ' T253_単価表のつなぎ（ユーザー採用列）

                ' The key order is the same as for T153: L000, A000, I000, L010, L003, L011.
                For intRow = _dicIndex_T253_L000_A000_I000_L010_L003_L011.Count To _dsUser.T253.Count - 1
                    With _dsUser.T253(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_単価表カウントID
                        strKey = strKey & vbCr & .I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位.ToString(New String("0"c, 5))
                        strKey = strKey & vbCr & .L010_親ID.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .L003_行.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .L011_子ID.ToString(New String("0"c, 10))
                    End With
                    _dicIndex_T253_L000_A000_I000_L010_L003_L011.Add(
                        strKey,
                        intRow)
                Next
            End If
            Get_KikaiUnten_Tunagi_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Tunagi_User = False
        End Try

    End Function

    ''' <summary>
    ''' Finds the header row in T127 (standard) or T227 (user) for pattern A004 strA001 under
    ''' intL000 that is valid on dtmNendo. Standard is tried first, and user only when nothing
    ''' matched, which is the reverse of the formula lookups. No match returns True with blnData
    ''' False.
    ''' </summary>
    Public Function Get_KikaiUnten_Pattern(
                ByVal intL000 As Integer,
                ByVal strA001 As String,
                ByVal dtmNendo As Date,
                ByRef intHyoujyun_User As Integer,
                ByRef intData_Hyoujyun_User_Index As Integer,
                ByRef blnData As Boolean) As Boolean

        Dim strKey As String
        ' intL003 stays 0, so only row 0 of a matched A000 is looked up.
        Dim intL003 As Integer
        Dim strMatchCheck As String
        Dim datMatchCheckTemp1 As Date
        Dim datMatchCheckTemp2 As Date
        Dim dic1 As System.Collections.Generic.Dictionary(Of String, String)
        Dim dic2 As System.Collections.Generic.Dictionary(Of String, String)

        Try

            ' 初期化
            intL003 = 0

            ' 戻り値
            intHyoujyun_User = -1
            intData_Hyoujyun_User_Index = -1
            blnData = False

            ' 機械運転（パターン）
            strKey = intL000.ToString(New String("0"c, 10)) _
                                & vbCr & strA001
            ' The outer key is the 10-digit L000 and the pattern A004. For example, it is
            ' "0000000002" vbCr strA001 when called with L000 2.
            If Not _dicA000_T127_L000_A004_D000_D001.ContainsKey(strKey) Then
                ' The loader's result is not checked. A failed load leaves no entry, and the test
                ' below then finds nothing.
                Call Get_KikaiUnten_Pattern_Hyoujyun(           ' 傘下の明細(標準)を取得
                                intL000,
                                strA001)
            End If

            If _dicA000_T127_L000_A004_D000_D001.ContainsKey(strKey) Then
                dic1 = CType(_dicA000_T127_L000_A004_D000_D001(strKey), System.Collections.Generic.Dictionary(Of String, String))
                For Each strMatchCheck In dic1.Keys
                    ' Keys here are L000, A004, D000 and D001, so the dates are at positions 2 and
                    ' 3.
                    Dim ss = strMatchCheck.Split(CChar(vbCr))
                    If Date.TryParse(ss(2), datMatchCheckTemp1) AndAlso Date.TryParse(ss(3), datMatchCheckTemp2) Then
                        ' Both ends are inclusive, so a range that ends on dtmNendo itself still
                        ' matches.
                        If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                            ' strKey now holds the A000 mapped to this range, and the row-0 key is
                            ' built from it.
                            strKey = dic1(strMatchCheck)
                            ' Only row 0 of the matched A000 counts. A pattern without an indexed
                            ' row 0 is treated as no match.
                            If _dicIndex_T127_L000_A000_L003.ContainsKey(intL000.ToString(New String("0"c, 10)) _
                                        & vbCr & strKey _
                                        & vbCr & intL003.ToString(New String("0"c, 10))) Then
                                intHyoujyun_User = 1
                                intData_Hyoujyun_User_Index = _dicIndex_T127_L000_A000_L003(intL000.ToString(New String("0"c, 10)) _
                                                            & vbCr & strKey _
                                                            & vbCr & intL003.ToString(New String("0"c, 10)))
                                ' There is no Exit For. With several valid ranges, the last one
                                ' enumerated that has an indexed row 0 sets the outputs.
                                blnData = True
                            End If
                        End If
                    End If

                Next
            End If
            ' The user side is searched only when the standard side produced no match.
            If blnData = False Then
                ' 機械運転（パターン）
                strKey = intL000.ToString(New String("0"c, 10)) _
                                    & vbCr & strA001
                ' The key is rebuilt because the standard scan overwrote strKey.
                If Not _dicA000_T227_L000_A004_D000_D001.ContainsKey(strKey) Then
                    Call Get_KikaiUnten_Pattern_User(           ' 傘下の明細(ユーザー)を取得
                                    intL000,
                                    strA001)
                End If

                If _dicA000_T227_L000_A004_D000_D001.ContainsKey(strKey) Then
                    dic2 = CType(_dicA000_T227_L000_A004_D000_D001(strKey), System.Collections.Generic.Dictionary(Of String, String))
                    For Each strMatchCheck In dic2.Keys
                        Dim ss = strMatchCheck.Split(CChar(vbCr))
                        If Date.TryParse(ss(2), datMatchCheckTemp1) AndAlso Date.TryParse(ss(3), datMatchCheckTemp2) Then
                            If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                                strKey = dic2(strMatchCheck)
                                If _dicIndex_T227_L000_A000_L003.ContainsKey(intL000.ToString(New String("0"c, 10)) _
                                            & vbCr & strKey _
                                            & vbCr & intL003.ToString(New String("0"c, 10))) Then
                                    intHyoujyun_User = 2
                                    intData_Hyoujyun_User_Index = _dicIndex_T227_L000_A000_L003(intL000.ToString(New String("0"c, 10)) _
                                                                & vbCr & strKey _
                                                                & vbCr & intL003.ToString(New String("0"c, 10)))
                                    blnData = True
                                End If
                            End If
                        End If

                    Next
                End If
            End If
            Get_KikaiUnten_Pattern = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Pattern = False
        End Try

    End Function

    ''' <summary>
    ''' Loads T127 rows with A004 = strA001, indexes each by L000, A000 and row, groups the rows per
    ''' L000 and A000 in row order, and maps each L000, A004 and range to an A000.
    ''' </summary>
    Public Function Get_KikaiUnten_Pattern_Hyoujyun(
                    ByVal intL000 As Integer,
                    ByVal strA001 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Dim dic As System.Collections.Generic.Dictionary(Of String, String)

        Try
            strKey = ""
            ' Fills T127 rows with A004 = strA001 under intL000 into _dsHyoujyun.
            If _dmHyoujyun.T127_FillBy_L000_A004(
                _dsHyoujyun,
                intL000,
                strA001,
                False) Then

                ' Collects the ranges found in this one call. It is registered under L000 and A004
                ' at the end.
                dic = New System.Collections.Generic.Dictionary(Of String, String)

                ' Starts at the index's count, the same incremental rule as in the other loaders.
                For intRow = _dicIndex_T127_L000_A000_L003.Count To _dsHyoujyun.T127.Count - 1
                    With _dsHyoujyun.T127(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_カウントID
                        strKey = strKey & vbCr & .L003_行No.ToString(New String("0"c, 10))
                    End With
                    ' A row already indexed under the same L000, A000 and row throws here, and the
                    ' Catch then leaves the A004 unregistered.
                    _dicIndex_T127_L000_A000_L003.Add(
                        strKey,
                        intRow)
                    With _dsHyoujyun.T127(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_カウントID
                    End With
                    If _dicL003_T127_L000_A000.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T127_L000_A000(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        sdct.Add(
                            _dsHyoujyun.T127(intRow).L003_行No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_T127_L000_A000(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                            _dsHyoujyun.T127(intRow).L003_行No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_T127_L000_A000.Add(
                        strKey,
                        sdct)

                    End If

                    ' For L000 2, A004 <p> and a range from D000 to D001, the key is "0000000002"
                    ' vbCr "<p>" vbCr D000 vbCr D001, with the dates written as yyyy/MM/dd under
                    ' the current culture.
                    With _dsHyoujyun.T127(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A004_標準ID
                        strKey = strKey & vbCr & .D000_運用開始年月.ToString(("yyyy/MM/dd"))  ' 標準IDが同じ場合は、年月も同じかチェック
                        strKey = strKey & vbCr & .D001_有効終了年月.ToString(("yyyy/MM/dd"))  ' 標準IDが同じ場合は、年月も同じかチェック
                    End With
                    ' Only the first A000 seen for a given L000, A004 and range is kept. Later
                    ' rows with the same range do not replace it.
                    If Not dic.ContainsKey(strKey) Then
                        dic.Add(
                            strKey,
                            _dsHyoujyun.T127(intRow).A000_カウントID)
                    End If
                Next

                ' This is registered even when the fill added no rows. With intL000 2, the key is
                ' "0000000002" vbCr strA001.
                _dicA000_T127_L000_A004_D000_D001.Add(intL000.ToString(New String("0"c, 10)) & vbCr & strA001,
                                                        dic)
            End If
            Get_KikaiUnten_Pattern_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Pattern_Hyoujyun = False
        End Try

    End Function

    ''' <summary>
    ''' This is the user counterpart for T227, with the same caching and first-A000-wins rules.
    ''' </summary>
    Public Function Get_KikaiUnten_Pattern_User(
                ByVal intL000 As Integer,
                ByVal strA001 As String) As Boolean

        Dim strKey As String
        Dim intRow As Integer
        Dim dic As System.Collections.Generic.Dictionary(Of String, String)

        Try
            strKey = ""
            ' Works as the standard loader does, filling T227 into _dsUser.
            If _dmUser.T227_FillBy_L000_A004(
                _dsUser,
                intL000,
                strA001,
                False) Then

                dic = New System.Collections.Generic.Dictionary(Of String, String)

                For intRow = _dicIndex_T227_L000_A000_L003.Count To _dsUser.T227.Count - 1
                    With _dsUser.T227(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_カウントID
                        strKey = strKey & vbCr & .L003_行No.ToString(New String("0"c, 10))
                    End With
                    ' Duplicate keys throw here, as in the standard loader.
                    _dicIndex_T227_L000_A000_L003.Add(
                        strKey,
                        intRow)
                    With _dsUser.T227(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A000_カウントID
                    End With
                    If _dicL003_T227_L000_A000.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_T227_L000_A000(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        sdct.Add(
                            _dsUser.T227(intRow).L003_行No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_T227_L000_A000(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                            _dsUser.T227(intRow).L003_行No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_T227_L000_A000.Add(
                        strKey,
                        sdct)

                    End If

                    With _dsUser.T227(intRow)
                        strKey = .L000_設計書No.ToString(New String("0"c, 10))
                        strKey = strKey & vbCr & .A004_標準ID
                        strKey = strKey & vbCr & .D000_運用開始年月.ToString(("yyyy/MM/dd"))  ' 標準IDが同じ場合は、年月も同じかチェック
                        strKey = strKey & vbCr & .D001_有効終了年月.ToString(("yyyy/MM/dd"))  ' 標準IDが同じ場合は、年月も同じかチェック
                    End With
                    If Not dic.ContainsKey(strKey) Then
                        dic.Add(
                            strKey,
                            _dsUser.T227(intRow).A000_カウントID)
                    End If
                Next

                ' This is registered even when the fill added no rows, so that A004 is not fetched
                ' again for this L000.
                _dicA000_T227_L000_A004_D000_D001.Add(intL000.ToString(New String("0"c, 10)) & vbCr & strA001,
                                                    dic)
            End If
            Get_KikaiUnten_Pattern_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_Pattern_User = False
        End Try

    End Function

    ''' <summary>
    ''' Finds the formula row for a basic price. The user table T228 is searched first, and standard
    ''' T128 only when the user table has no match. intK000, intK003 and intK004 are ByRef, so
    ''' defaults written here reach the caller even when nothing is found.
    ''' </summary>
    Public Function Get_KikaiUnten_KisoTanka_KeisanShiki(
        ByVal intL000 As Integer,
        ByVal strA008 As String,
        ByRef intK000 As Integer,
        ByRef intK003 As Integer,
        ByRef intK004 As Integer,
        ByVal shtI013 As Short,
        ByVal dtmNendo As Date,
        ByRef intHyoujyun_User As Integer,
        ByRef intData_Index As Integer,
        ByRef blnData As Boolean) As Boolean

        ' The prefix "S" starts each formula A000 built here.
        Dim strAP As String = "S"
        Dim strA000 As String
        Dim strKey As String
        Dim strKey2 As String
        Dim strD000 As String
        Dim strD001 As String
        Dim strMatchCheck As String
        Dim datMatchCheckTemp1 As Date
        Dim datMatchCheckTemp2 As Date
        Dim dic1 As System.Collections.Generic.Dictionary(Of String, String)
        Dim dic2 As System.Collections.Generic.Dictionary(Of String, String)

        Try
            ' 戻り値
            intHyoujyun_User = -1
            intData_Index = -1
            blnData = False

            ' A row number of -1 or 0 means none was given. The defaults then take the row from
            ' shtI013 and force the standard side.
            If intK003 = -1 OrElse intK003 = 0 Then
                ' The defaults use K000 3.
                intK000 = 3
                ' Integer division drops the last two digits. For example, 1234 gives 12, and
                ' anything below 100 gives 0.
                intK003 = CInt(shtI013 \ 100) ' 100の位
                ' The default branch is 0 and the side is standard.
                intK004 = 0
                strA000 = "0"
            Else
                ' A K000 of 0 given together with a row number is read as 2.
                If intK000 = 0 Then intK000 = 2
                ' intK004 chooses the side: 0–999 is standard and 1000–1999 is user. Any other
                ' value returns False with the outputs still at -1 and False.
                Select Case intK004
                    ' For example, branch 5 reads the standard side and branch 1005 the user side.
                    ' The branch number itself goes into the key unchanged, as "0000001005".
                    Case 0 To 999
                        strA000 = "0"
                    Case 1000 To 1999
                        strA000 = "Z"
                    Case Else
                        Return False
                End Select

            End If

            ' When the defaults applied and shtI013 is 0, no search runs and the function returns
            ' True with blnData False.
            If shtI013 <> 0 Or intK000 = 2 Then

                ' The key is built like this: A000 "0", Type "K" and intK000 3 give "S0K" followed
                ' by 00000000000000000003.
                strKey = strAP & strA000 & strA008 & intK000.ToString(New String("0"c, 20))

                ' 機械運転（計算式）
                If Not _dicA000_T228_A000_D000_D001.ContainsKey(strKey) Then
                    ' The result is not checked. A failed load leaves no entry, and the user side
                    ' then gives no match.
                    Call Get_KikaiUnten_KeisanShiki_User(strKey)
                End If

                If _dicA000_T228_A000_D000_D001.ContainsKey(strKey) Then
                    dic1 = CType(_dicA000_T228_A000_D000_D001(strKey), System.Collections.Generic.Dictionary(Of String, String))
                    For Each strMatchCheck In dic1.Keys
                        Dim ss = strMatchCheck.Split(CChar(vbCr))
                        If Date.TryParse(ss(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss(1), datMatchCheckTemp2) Then
                            If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                                ' The dates are written back in yyyy/MM/dd form so that they match
                                ' the text used when the formula rows were indexed.
                                strD000 = datMatchCheckTemp1.ToString(("yyyy/MM/dd"))
                                strD001 = datMatchCheckTemp2.ToString(("yyyy/MM/dd"))
                                ' This must match the index key built when the formulas are
                                ' loaded: D000, D001, A000, L003 and L004 joined by vbCr, with the
                                ' numbers padded to 10 digits.
                                strKey2 = strD000 _
                                    & vbCr & strD001 _
                                    & vbCr & strKey _
                                    & vbCr & intK003.ToString(New String("0"c, 10)) _
                                    & vbCr & intK004.ToString(New String("0"c, 10))
                                ' A range that contains dtmNendo but has no row with this L003 and
                                ' L004 is passed over.
                                If _dicIndex_T228_D000_D001_A000_L003_L004.ContainsKey(strKey2) Then
                                    ' There is no Exit For. When several ranges contain dtmNendo
                                    ' and hold the row, the last one enumerated wins.
                                    intHyoujyun_User = 2
                                    intData_Index = _dicIndex_T228_D000_D001_A000_L003_L004(strKey2)
                                    blnData = True
                                End If
                            End If
                        End If
                    Next
                End If

                ' The standard table is read only when the user table gave nothing, so a user
                ' formula for the same key and date wins.
                If blnData = False Then
                    If Not _dicA000_T128_A000_D000_D001.ContainsKey(strKey) Then
                        Call Get_KikaiUnten_KeisanShiki_Hyoujyun(strKey)
                    End If
                    If _dicA000_T128_A000_D000_D001.ContainsKey(strKey) Then
                        dic2 = CType(_dicA000_T128_A000_D000_D001(strKey), System.Collections.Generic.Dictionary(Of String, String))
                        For Each strMatchCheck In dic2.Keys
                            Dim ss = strMatchCheck.Split(CChar(vbCr))
                            If Date.TryParse(ss(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss(1), datMatchCheckTemp2) Then
                                If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                                    strD000 = datMatchCheckTemp1.ToString(("yyyy/MM/dd"))
                                    strD001 = datMatchCheckTemp2.ToString(("yyyy/MM/dd"))
                                    strKey2 = strD000 _
                                        & vbCr & strD001 _
                                        & vbCr & strKey _
                                        & vbCr & intK003.ToString(New String("0"c, 10)) _
                                        & vbCr & intK004.ToString(New String("0"c, 10))
                                    If _dicIndex_T128_D000_D001_A000_L003_L004.ContainsKey(strKey2) Then
                                        intHyoujyun_User = 1
                                        intData_Index = _dicIndex_T128_D000_D001_A000_L003_L004(strKey2)
                                        blnData = True
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If
            End If

            Get_KikaiUnten_KisoTanka_KeisanShiki = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_KisoTanka_KeisanShiki = False
        End Try

    End Function

    ''' <summary>
    ''' This is the rental counterpart of the basic-price formula lookup. It has the same user-first
    ''' order and the same ByRef defaults.
    ''' </summary>
    Public Function Get_KikaiUnten_SonryouTanka_KeisanShiki(
        ByVal intL000 As Integer,
        ByVal strA008 As String,
        ByRef intK000 As Integer,
        ByRef intK003 As Integer,
        ByRef intK004 As Integer,
        ByVal shtI017 As Short,
        ByVal dtmNendo As Date,
        ByRef intHyoujyun_User As Integer,
        ByRef intData_Index As Integer,
        ByRef blnData As Boolean) As Boolean

        Dim strAP As String = "S"
        Dim strA000 As String
        Dim strKey As String
        Dim strKey2 As String
        Dim strD000 As String
        Dim strD001 As String
        Dim strMatchCheck As String
        Dim datMatchCheckTemp1 As Date
        Dim datMatchCheckTemp2 As Date
        Dim dic1 As System.Collections.Generic.Dictionary(Of String, String)
        Dim dic2 As System.Collections.Generic.Dictionary(Of String, String)

        Try
            ' 戻り値
            intHyoujyun_User = -1
            intData_Index = -1
            blnData = False

            ' The default row and branch depend on the Type. K and any unknown Type use row 1 with
            ' shtI017 as branch, N uses row 1 branch 0, and U uses row 2 branch 0.
            If intK003 = -1 OrElse intK003 = 0 Then
                ' The defaults use K000 3 and the standard side.
                intK000 = 3
                Select Case strA008
                    Case "K"
                        intK003 = 1
                        intK004 = shtI017
                    Case "N"
                        intK003 = 1
                        intK004 = 0
                    Case "U"
                        intK003 = 2
                        intK004 = 0
                    Case Else
                        intK003 = 1
                        intK004 = shtI017
                End Select
                strA000 = "0"
            Else
                If intK000 = 0 Then intK000 = 2
                ' The ranges are the same as in the basic-price lookup: 0 to 999 is standard, 1000
                ' to 1999 is user, and anything else returns False.
                Select Case intK004
                    Case 0 To 999
                        strA000 = "0"
                    Case 1000 To 1999
                        strA000 = "Z"
                    Case Else
                        Return False
                End Select

            End If


            ' Unlike the basic-price variant, the search always runs, even when shtI017 is 0.
            strKey = strAP & strA000 & strA008 & intK000.ToString(New String("0"c, 20))

            ' 機械運転（計算式）
            If Not _dicA000_T228_A000_D000_D001.ContainsKey(strKey) Then
                Call Get_KikaiUnten_KeisanShiki_User(strKey)
            End If

            If _dicA000_T228_A000_D000_D001.ContainsKey(strKey) Then
                dic1 = CType(_dicA000_T228_A000_D000_D001(strKey), System.Collections.Generic.Dictionary(Of String, String))
                For Each strMatchCheck In dic1.Keys
                    Dim ss = strMatchCheck.Split(CChar(vbCr))
                    If Date.TryParse(ss(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss(1), datMatchCheckTemp2) Then
                        If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                            strD000 = datMatchCheckTemp1.ToString(("yyyy/MM/dd"))
                            strD001 = datMatchCheckTemp2.ToString(("yyyy/MM/dd"))
                            strKey2 = strD000 _
                                & vbCr & strD001 _
                                & vbCr & strKey _
                                & vbCr & intK003.ToString(New String("0"c, 10)) _
                                & vbCr & intK004.ToString(New String("0"c, 10))
                            If _dicIndex_T228_D000_D001_A000_L003_L004.ContainsKey(strKey2) Then
                                intHyoujyun_User = 2
                                intData_Index = _dicIndex_T228_D000_D001_A000_L003_L004(strKey2)
                                blnData = True
                            End If
                        End If
                    End If
                Next
            End If

            ' The standard table is read only when the user table gave no row.
            If blnData = False Then
                If Not _dicA000_T128_A000_D000_D001.ContainsKey(strKey) Then
                    Call Get_KikaiUnten_KeisanShiki_Hyoujyun(strKey)
                End If
                If _dicA000_T128_A000_D000_D001.ContainsKey(strKey) Then
                    dic2 = CType(_dicA000_T128_A000_D000_D001(strKey), System.Collections.Generic.Dictionary(Of String, String))
                    For Each strMatchCheck In dic2.Keys
                        Dim ss = strMatchCheck.Split(CChar(vbCr))
                        If Date.TryParse(ss(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss(1), datMatchCheckTemp2) Then
                            If (datMatchCheckTemp1 <= dtmNendo) And (datMatchCheckTemp2 >= dtmNendo) Then
                                strD000 = datMatchCheckTemp1.ToString(("yyyy/MM/dd"))
                                strD001 = datMatchCheckTemp2.ToString(("yyyy/MM/dd"))
                                strKey2 = strD000 _
                                    & vbCr & strD001 _
                                    & vbCr & strKey _
                                    & vbCr & intK003.ToString(New String("0"c, 10)) _
                                    & vbCr & intK004.ToString(New String("0"c, 10))
                                If _dicIndex_T128_D000_D001_A000_L003_L004.ContainsKey(strKey2) Then
                                    intHyoujyun_User = 1
                                    intData_Index = _dicIndex_T128_D000_D001_A000_L003_L004(strKey2)
                                    blnData = True
                                End If
                            End If
                        End If
                    Next
                End If
            End If

            Get_KikaiUnten_SonryouTanka_KeisanShiki = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_SonryouTanka_KeisanShiki = False
        End Try

    End Function

    ''' <summary>
    ''' Loads the standard formula rows for strA000 under L000 0. It builds the row index, the lists
    ''' by variable name and by branch name, and the set of validity ranges registered under
    ''' strA000. An empty result is cached as well. A failed fill registers nothing.
    ''' </summary>
    Public Function Get_KikaiUnten_KeisanShiki_Hyoujyun(
                ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim strD000 As String
        Dim strD001 As String
        Dim dic As System.Collections.Generic.Dictionary(Of String, String)
        Dim intRow As Integer
        Dim datMatchCheckTemp1 As Date
        Dim datMatchCheckTemp2 As Date
        Dim blnNoData As Boolean
        Dim strMatchCheck As String
        Try
            ' Formula rows are fetched with L000 0, whatever the design document.
            If _dmHyoujyun.T128_FillBy_L000_A000(
                _dsHyoujyun,
                0,
                strA000,
                False) Then


                dic = New System.Collections.Generic.Dictionary(Of String, String)
                ' This is the same incremental indexing rule, applied to T128.
                For intRow = _dicIndex_T128_D000_D001_A000_L003_L004.Count To _dsHyoujyun.T128.Count - 1
                    strD000 = _dsHyoujyun.T128(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                    strD001 = _dsHyoujyun.T128(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                    ' For example, a row with A000 <f>, L003 1 and L004 0 gives D000 vbCr D001
                    ' vbCr "<f>" vbCr "0000000001" vbCr "0000000000". This is the key the formula
                    ' lookups rebuild.
                    strKey = strD000 _
                        & vbCr & strD001 _
                        & vbCr & _dsHyoujyun.T128(intRow).A000_ID_S0K_0_共通_1_数量_2_単価 _
                        & vbCr & _dsHyoujyun.T128(intRow).L003_行No_分類コード.ToString(New String("0"c, 10)) _
                        & vbCr & _dsHyoujyun.T128(intRow).L004_枝No.ToString(New String("0"c, 10))
                    ' A second row with the same dates, A000, L003 and L004 throws, and the Catch
                    ' returns False with strA000 unregistered.
                    _dicIndex_T128_D000_D001_A000_L003_L004.Add(
                        strKey,
                        intRow)

                    ' Each validity range is recorded once. Rows that share a range already listed
                    ' are skipped, so Add does not throw.
                    blnNoData = False
                    ' Checks the ranges collected so far in this call by comparing parsed dates
                    ' with the row's own dates.
                    For Each strMatchCheck In dic.Keys
                        Dim ss = strMatchCheck.Split(CChar(vbCr))
                        If Date.TryParse(ss(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss(1), datMatchCheckTemp2) Then
                            ' The comparison is on Date values, so two rows with the same dates
                            ' match even if their key text were to differ.
                            If (datMatchCheckTemp1 = _dsHyoujyun.T128(intRow).D000_運用開始年月) And (datMatchCheckTemp2 = _dsHyoujyun.T128(intRow).D001_有効終了年月) Then
                                blnNoData = True
                                Exit For
                            End If
                        End If
                    Next
                    If blnNoData = False Then
                        strD000 = _dsHyoujyun.T128(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                        strD001 = _dsHyoujyun.T128(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                        ' Every range maps to strA000 itself. The lookups only need to know which
                        ' ranges exist for this A000.
                        dic.Add(
                            strD000 & vbCr & strD001,
                            strA000) ' 採用Type
                    End If

                    strD000 = _dsHyoujyun.T128(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                    strD001 = _dsHyoujyun.T128(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                    strKey = strD000 _
                        & vbCr & strD001 _
                        & vbCr & _dsHyoujyun.T128(intRow).A000_ID_S0K_0_共通_1_数量_2_単価 _
                        & vbCr & StrConv(_dsHyoujyun.T128(intRow).A010_変数名_分類, VbStrConv.Narrow Or VbStrConv.Lowercase)
                    If _dicL003_L004_T128_D000_D001_A000_A010.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_L004_T128_D000_D001_A000_A010(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        ' Entries are sorted by L003 then L004, both zero-padded. A second row
                        ' with the same pair under one name makes Add throw.
                        sdct.Add(
                        _dsHyoujyun.T128(intRow).L003_行No_分類コード.ToString(New String("0"c, 10)) _
                        & vbCr & _dsHyoujyun.T128(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_L004_T128_D000_D001_A000_A010(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                        _dsHyoujyun.T128(intRow).L003_行No_分類コード.ToString(New String("0"c, 10)) _
                        & vbCr & _dsHyoujyun.T128(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_L004_T128_D000_D001_A000_A010.Add(
                            strKey,
                            sdct)
                    End If

                    strD000 = _dsHyoujyun.T128(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                    strD001 = _dsHyoujyun.T128(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                    strKey = strD000 _
                        & vbCr & strD001 _
                        & vbCr & _dsHyoujyun.T128(intRow).A000_ID_S0K_0_共通_1_数量_2_単価 _
                        & vbCr & _dsHyoujyun.T128(intRow).L003_行No_分類コード.ToString(New String("0"c, 10))
                    ' A null branch name and an empty one give the same key, which ends in vbCr.
                    If Not _dsHyoujyun.T128(intRow).IsA011_枝名Null Then
                        strKey = strKey _
                            & vbCr & StrConv(_dsHyoujyun.T128(intRow).A011_枝名, VbStrConv.Narrow Or VbStrConv.Lowercase)
                    Else
                        strKey = strKey & vbCr
                    End If
                    If _dicL004_T128_D000_D001_A000_L003_A011.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL004_T128_D000_D001_A000_L003_A011(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        sdct.Add(
                            _dsHyoujyun.T128(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL004_T128_D000_D001_A000_L003_A011(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                        _dsHyoujyun.T128(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL004_T128_D000_D001_A000_L003_A011.Add(
                            strKey,
                            sdct)
                    End If

                Next

                ' This is registered even when the fill added no rows, so an A000 without formulas
                ' is not fetched again.
                _dicA000_T128_A000_D000_D001.Add(
                    strA000,
                    dic)

            End If

            Get_KikaiUnten_KeisanShiki_Hyoujyun = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_KeisanShiki_Hyoujyun = False
        End Try

    End Function

    ''' <summary>
    ''' This is the user counterpart for T228, with the same keys and rules.
    ''' </summary>
    Public Function Get_KikaiUnten_KeisanShiki_User(
                ByVal strA000 As String) As Boolean

        Dim strKey As String
        Dim strD000 As String
        Dim strD001 As String
        Dim dic As System.Collections.Generic.Dictionary(Of String, String)
        Dim intRow As Integer
        Dim datMatchCheckTemp1 As Date
        Dim datMatchCheckTemp2 As Date
        Dim blnNoData As Boolean
        Dim strMatchCheck As String
        Try
            ' The same L000 0 fill, here for T228 into _dsUser.
            If _dmUser.T228_FillBy_L000_A000(
                _dsUser,
                0,
                strA000,
                False) Then


                dic = New System.Collections.Generic.Dictionary(Of String, String)
                For intRow = _dicIndex_T228_D000_D001_A000_L003_L004.Count To _dsUser.T228.Count - 1
                    strD000 = _dsUser.T228(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                    strD001 = _dsUser.T228(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                    strKey = strD000 _
                        & vbCr & strD001 _
                        & vbCr & _dsUser.T228(intRow).A000_ID_S0K_0_共通_1_数量_2_単価 _
                        & vbCr & _dsUser.T228(intRow).L003_行No_分類コード.ToString(New String("0"c, 10)) _
                        & vbCr & _dsUser.T228(intRow).L004_枝No.ToString(New String("0"c, 10))
                    ' The same duplicate-key rule applies as for T128.
                    _dicIndex_T228_D000_D001_A000_L003_L004.Add(
                        strKey,
                        intRow)

                    blnNoData = False
                    For Each strMatchCheck In dic.Keys
                        Dim ss = strMatchCheck.Split(CChar(vbCr))
                        If Date.TryParse(ss(0), datMatchCheckTemp1) AndAlso Date.TryParse(ss(1), datMatchCheckTemp2) Then
                            If (datMatchCheckTemp1 = _dsUser.T228(intRow).D000_運用開始年月) And (datMatchCheckTemp2 = _dsUser.T228(intRow).D001_有効終了年月) Then
                                blnNoData = True
                                Exit For
                            End If
                        End If
                    Next
                    If blnNoData = False Then
                        strD000 = _dsUser.T228(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                        strD001 = _dsUser.T228(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                        dic.Add(
                            strD000 & vbCr & strD001,
                            strA000) ' 採用Type
                    End If

                    strD000 = _dsUser.T228(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                    strD001 = _dsUser.T228(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                    ' The variable name is narrowed and lower-cased as in the standard loader.
                    strKey = strD000 _
                        & vbCr & strD001 _
                        & vbCr & _dsUser.T228(intRow).A000_ID_S0K_0_共通_1_数量_2_単価 _
                        & vbCr & StrConv(_dsUser.T228(intRow).A010_変数名_分類, VbStrConv.Narrow Or VbStrConv.Lowercase)


                    If _dicL003_L004_T228_D000_D001_A000_A010.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL003_L004_T228_D000_D001_A000_A010(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        sdct.Add(
                        _dsUser.T228(intRow).L003_行No_分類コード.ToString(New String("0"c, 10)) _
                        & vbCr & _dsUser.T228(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_L004_T228_D000_D001_A000_A010(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                        _dsUser.T228(intRow).L003_行No_分類コード.ToString(New String("0"c, 10)) _
                        & vbCr & _dsUser.T228(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL003_L004_T228_D000_D001_A000_A010.Add(
                            strKey,
                            sdct)
                    End If

                    strD000 = _dsUser.T228(intRow).D000_運用開始年月.ToString(("yyyy/MM/dd"))
                    strD001 = _dsUser.T228(intRow).D001_有効終了年月.ToString(("yyyy/MM/dd"))
                    strKey = strD000 _
                        & vbCr & strD001 _
                        & vbCr & _dsUser.T228(intRow).A000_ID_S0K_0_共通_1_数量_2_単価 _
                        & vbCr & _dsUser.T228(intRow).L003_行No_分類コード.ToString(New String("0"c, 10))
                    If Not _dsUser.T228(intRow).IsA011_枝名Null Then
                        strKey = strKey _
                            & vbCr & StrConv(_dsUser.T228(intRow).A011_枝名, VbStrConv.Narrow Or VbStrConv.Lowercase)
                    Else
                        strKey = strKey & vbCr
                    End If

                    If _dicL004_T228_D000_D001_A000_L003_A011.ContainsKey(strKey) Then
                        Dim sdct As System.Collections.Generic.SortedDictionary(Of String, Integer) = CType(_dicL004_T228_D000_D001_A000_L003_A011(strKey), System.Collections.Generic.SortedDictionary(Of String, Integer))
                        sdct.Add(
                            _dsUser.T228(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL004_T228_D000_D001_A000_L003_A011(strKey) = sdct
                    Else
                        Dim sdct As New System.Collections.Generic.SortedDictionary(Of String, Integer)
                        sdct.Add(
                        _dsUser.T228(intRow).L004_枝No.ToString(New String("0"c, 10)),
                            intRow)
                        _dicL004_T228_D000_D001_A000_L003_A011.Add(
                            strKey,
                            sdct)
                    End If

                Next

                ' This is registered under strA000 even when empty, as on the standard side.
                _dicA000_T228_A000_D000_D001.Add(
                    strA000,
                    dic)

            End If

            Get_KikaiUnten_KeisanShiki_User = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Get_KikaiUnten_KeisanShiki_User = False
        End Try

    End Function

    ''' <summary>
    ''' Evaluates in code the machine-operation formulas listed below. m010_計算式 carries the formula
    ''' text in and the result text out. The function returns False for formula text that is not
    ''' listed, or when the chosen calculation fails.
    ''' </summary>
    Public Function Calc(
                    ByVal 使用権限フラグ列番号 As Short,
                    ByVal 使用権限フラグの値 As Short,
                    ByVal L000_設計書No As Integer,
                    ByVal L001_積算No As Integer,
                    ByVal L002_階層ID As Integer,
                    ByVal I000_区分 As Short,
                    ByVal A010_端数処理 As String,
                    ByVal dat歩掛年月 As Date,
                    ByVal shtType As Short,
                    ByRef m010_計算式 As String,
                    ByRef strMessage As String) As Boolean

        Try

            ' Each Case must match the formula text exactly, including spacing and character
            ' width. Anything else falls through to Return False.
            Select Case m010_計算式
                Case "iif(休日時間 = 0, 基礎単価 + 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増), 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増)) * (1 + 通勤補正) * (1 + iif(基礎単価区分 = 労務_冬期, 冬期補正, 0))"
                    If Not Calc_特殊運転手_標準(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "iif(ﾊﾟﾀｰﾝ単位 = 供用, iif(４欄_１ = 0 or ５欄_１ = 0, 1, ５欄_１ / ４欄_１), switch(標題単位 = 損料単位, 1, 標題単位 = 'h' and 損料単位 = '日', 1 / 機_T_運転_1, 標題単位 = 'h' and 損料単位 = '供用日', 1 / 機_標準ｔ_供用_1, 標題単位 = '日' and 損料単位 = 'h', 機_T_運転_1, 標題単位 = '日' and 損料単位 = '供用日', 機_α_1))"
                    If Not Calc_損料_標準(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "四捨五入((iif(休日時間 = 0, 基礎単価 + 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増), 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増))) * (1 + 通勤補正) * (1 + iif(基礎単価区分 = 労務_冬期, 冬期補正, 0)), iif(ﾌﾟﾛｸﾞﾗﾑ区分 = 3 and 冬期補正 > 0, -1, 0))"
                    If Not Calc_世話役_標準(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "switch(指定単価 <> 0, switch(ﾊﾟﾀｰﾝ単位 = 運転, 指定単価, ﾊﾟﾀｰﾝ単位 = 供用, 機_指定単価１５欄), 指定単価 = 0, switch(ﾊﾟﾀｰﾝ単位 = 運転, 機_１３欄, ﾊﾟﾀｰﾝ単位 = 供用, 機_１５欄))"
                    If Not Calc_損料1_標準(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "switch(労務費一括割増 = 500, 基礎単価 + (基礎単価 * 0.5) * 機_割増賃金比, 労務費一括割増 = 501, 基礎単価 + (基礎単価 * 0.71) * 機_割増賃金比, 労務費一括割増 = 502, 基礎単価 + (基礎単価 * 0.25) * 機_割増賃金比, else, iif(休日時間 = 0, 基礎単価 + 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増), 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増)) * (1 + 通勤補正) * (1 + iif(基礎単価区分 = 労務_冬期, 冬期補正, 0)))"
                    If Not Calc_世話役1_標準(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "四捨五入((iif(休日時間 = 0, 基礎単価 + 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増), 基礎単価 * iif(労務費一括割増 = 0, 機_労務費一括割増, 労務費一括割増))) * (1 + 通勤補正) * (1 + iif(基礎単価区分 = 労務_冬期, 冬期補正, 0)), 0)"
                    If Not Calc_世話役2_標準(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "四捨五入(((機_償却費率 + 機_６欄_率) / ２欄 + 機_７欄_率) / ５欄, 7)"
                    If Not Calc_機_１４欄_標準7位(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "switch(指定単価 <> 0, switch(損料単位 = 'h' or 損料単位 = '日', 指定単価, 損料単位 = '供用日', 機_指定単価１５欄), else, switch(設計書明細単位 = 'h' or 設計書明細単位 = 'ｈ' or 設計書明細単位 = '時間' or 設計書明細単位 = '日', 機_１３欄標準, 設計書明細単位 = '供用日', 機_１５欄標準, else, 機_１３欄標準))"
                    If Not Calc_損料2_標準(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                ' Both the variable name and its full expression go to the same calculation.
                Case "機_労務費一括割増"
                    If Not Calc_機_労務費一括割増(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                Case "iif(休日時間 = 0, 四捨五入(機_割増賃金比 / 8 * 時間外割増係数, 3) * 時間外時間 + 四捨五入(機_割増賃金比 / 8 * (時間外割増係数 + 深夜割増係数), 3) * 深夜時間, 四捨五入(機_割増賃金比 / 8 * 休日割増係数, 3) * 休日時間 + 四捨五入(機_割増賃金比 / 8 * (休日割増係数 + 深夜割増係数), 3) * 深夜時間)"
                    If Not Calc_機_労務費一括割増(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                        Return False
                    End If
                    Return True
                ' Both the variable name and its full expression go to the same calculation.
                Case "機_割増賃金比"
                    If Calc_機_割増賃金比(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                    Else
                        Return False
                    End If
                    Return True
                Case "iif(取り出し('[備考]', '割増賃金比') <> '', val(取り出し('[備考]', '割増賃金比')), 1)"
                    If Calc_機_割増賃金比(L000_設計書No, L001_積算No, L002_階層ID, m010_計算式) Then
                    Else
                        Return False
                    End If
                    Return True
            End Select

            ' Formula text that matches no Case ends here, and m010_計算式 is left as it was.
            Return False
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try

    End Function

    Public Function Calc_特殊運転手_標準(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                Dim intType As Integer
                Dim strV100 As String = Nothing

                If .Parent_Property_Get_Value(
                        L001_積算No, L002_階層ID,
                        L002_階層ID,
                        "M033",
                        strV100) Then
                    If String.IsNullOrEmpty(strV100) Then
                        intType = 0
                    Else
                        If strV100 = "_" Then
                            intType = 0
                        Else
                            If Integer.TryParse(strV100, intType) Then
                            End If
                        End If
                    End If
                Else
                    intType = 0
                End If

                m010_計算式 = "12345"

            End With

            Calc_特殊運転手_標準 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_特殊運転手_標準 = False
        End Try
    End Function

    Public Function Calc_損料_標準(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                Dim intType As Integer
                Dim strV100 As String = Nothing

                If .Parent_Property_Get_Value(
                        L001_積算No, L002_階層ID,
                        L002_階層ID,
                        "M033",
                        strV100) Then
                    If String.IsNullOrEmpty(strV100) Then
                        intType = 0
                    Else
                        If strV100 = "_" Then
                            intType = 0
                        Else
                            If Integer.TryParse(strV100, intType) Then
                            End If
                        End If
                    End If
                Else
                    intType = 0
                End If

                m010_計算式 = "12345"

            End With

            Calc_損料_標準 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_損料_標準 = False
        End Try
    End Function

    Public Function Calc_世話役_標準(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                Dim intType As Integer
                Dim strV100 As String = Nothing

                If .Parent_Property_Get_Value(
                        L001_積算No, L002_階層ID,
                        L002_階層ID,
                        "M033",
                        strV100) Then
                    If String.IsNullOrEmpty(strV100) Then
                        intType = 0
                    Else
                        If strV100 = "_" Then
                            intType = 0
                        Else
                            If Integer.TryParse(strV100, intType) Then
                            End If
                        End If
                    End If
                Else
                    intType = 0
                End If

                m010_計算式 = "12345"

            End With

            Calc_世話役_標準 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_世話役_標準 = False
        End Try
    End Function

    Public Function Calc_損料1_標準(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                Dim intType As Integer
                Dim strV100 As String = Nothing

                If .Parent_Property_Get_Value(
                        L001_積算No, L002_階層ID,
                        L002_階層ID,
                        "M033",
                        strV100) Then
                    If String.IsNullOrEmpty(strV100) Then
                        intType = 0
                    Else
                        If strV100 = "_" Then
                            intType = 0
                        Else
                            If Integer.TryParse(strV100, intType) Then
                            End If
                        End If
                    End If
                Else
                    intType = 0
                End If

                m010_計算式 = "12345"

            End With

            Calc_損料1_標準 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_損料1_標準 = False
        End Try
    End Function

    ''' <summary>
    ''' Computes in code the supervisor formula that switches on 労務費一括割増 and returns the result as
    ''' text in m010_計算式. No rounding is applied here.
    ''' </summary>
    Public Function Calc_世話役1_標準(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean

        Try
            ' These empty tables are created only for their table and column names.
            Dim dt040 As New DalvoNor.Model.DataSet_Sekkeisyo.T040DataTable
            Dim dt110 As New DalvoNor.Model.DataSet_Hyoujyun_KisoTanka.T110DataTable
            Dim dt114 As New DalvoNor.Model.DataSet_Hyoujyun.T114DataTable
            Dim vmCyokkou As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            Dim vmCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)

            Dim strV100 As String = Nothing
            ' decV200 is the result. It stays 0 unless a branch below sets it.
            Dim decV200 As Decimal = 0D
            Dim decV100 As Decimal = 0D
            Dim decT110_C010 As Decimal = 0D

            ' 基礎単価 C010
            '============================================================================================

            strV100 = Nothing
            ' The base price is T110's C010 for this hierarchy ID. A failed or blank lookup leaves
            ' it 0, and every branch then yields 0.
            If vmCalc.Calc_KigouSub_Data(0, 0, 101, 100, dt110.TableName, dt110.C010_単価Column.ColumnName.Substring(0, 4), L002_階層ID.ToString, 0, 0, L001_積算No, 0, "", strV100, "", "", 0, 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                ' Decimal.TryParse uses the current culture, and a failed parse leaves 0.
                Call Decimal.TryParse(strV100, decT110_C010)
            End If


            ' 労務費一括割増 M033
            '============================================================================================

            Dim decT040_労務 As Decimal = 0D
            strV100 = Nothing
            ' A blank, missing or "_" value counts as 0, as does text that does not parse. This
            ' means no item-level surcharge.
            If vmCyokkou.Parent_Property_Get_Value(L001_積算No, L002_階層ID, L002_階層ID, dt040.M033_労務費一括割増Column.ColumnName.Substring(0, 4), strV100) AndAlso Not String.IsNullOrEmpty(strV100) AndAlso strV100 <> "_" Then
                Call Decimal.TryParse(strV100, decT040_労務)
            End If

            ' Decimal comparison is by value, so 500 and 500.00 both select the fixed-rate branch.
            Select Case decT040_労務
                ' The values 500, 501 and 502 select fixed rates of 0.5, 0.71 and 0.25, each
                ' scaled by 機_割増賃金比. The commuting and winter corrections are not applied on this
                ' path.
                Case 500, 501, 502

                    Dim decT040_機_割増賃金比 As Decimal = 0

                    strV100 = Nothing
                    ' If the ratio cannot be read, it stays 0 here, and the result is then the
                    ' base price unchanged.
                    If Calc_機_割増賃金比(L000_設計書No, L001_積算No, L002_階層ID, strV100) AndAlso Not String.IsNullOrEmpty(strV100) Then
                        Call Decimal.TryParse(strV100, decT040_機_割増賃金比)
                    End If

                    Select Case decT040_労務
                        ' For example, a base of 20000 with ratio 1 gives 30000 for 500, 34200 for
                        ' 501 and 25000 for 502.
                        Case 500 : decV200 = decT110_C010 + (decT110_C010 * 0.5D) * decT040_機_割増賃金比
                        Case 501 : decV200 = decT110_C010 + (decT110_C010 * 0.71D) * decT040_機_割増賃金比
                        Case 502 : decV200 = decT110_C010 + (decT110_C010 * 0.25D) * decT040_機_割増賃金比
                    End Select

                Case Else

                    ' 休日時間
                    '----------------------------------------------------------------------------------------------------
                    Dim decT040_休日時間 As Decimal = 0
                    strV100 = Nothing
                    ' Holiday hours are read from the item's C032 column prefix through the
                    ' parent-property lookup.
                    If vmCyokkou.Parent_Property_Get_Value(L001_積算No, L002_階層ID, L002_階層ID, dt040.C032_労務補正_休日Column.ColumnName.Substring(0, 4), strV100) AndAlso Not String.IsNullOrEmpty(strV100) AndAlso strV100 <> "_" Then
                        Call Decimal.TryParse(strV100, decT040_休日時間)
                    End If

                    ' 機_労務費一括割増
                    '----------------------------------------------------------------------------------------------------
                    Dim decT040_機_労務費一括割増 As Decimal = 0
                    strV100 = Nothing
                    ' Computes 機_労務費一括割増 with the same method the Calc dispatcher uses, then
                    ' parses its text back.
                    If Calc_機_労務費一括割増(L000_設計書No, L001_積算No, L002_階層ID, strV100) AndAlso Not String.IsNullOrEmpty(strV100) Then
                        Call Decimal.TryParse(strV100, decT040_機_労務費一括割増)
                    End If

                    ' Without holiday hours, the surcharge is added on top of the base. With
                    ' holiday hours, the base is multiplied by the surcharge alone. A non-zero
                    ' M033 replaces the computed 機_労務費一括割増. For example, a base of 20000 with
                    ' surcharge 0.1 gives 22000 with no holiday hours, and 2000 with holiday
                    ' hours.
                    If decT040_休日時間 = 0 Then
                        If decT040_労務 = 0 Then
                            ' 基礎単価 + 基礎単価 * 機_労務費一括割増
                            decV100 = decT110_C010 + (decT110_C010 * decT040_機_労務費一括割増)
                        Else
                            ' 基礎単価 + 基礎単価 * 労務費一括割増
                            decV100 = decT110_C010 + (decT110_C010 * decT040_労務)
                        End If
                    Else
                        If decT040_労務 = 0 Then
                            ' 基礎単価 * 機_労務費一括割増
                            decV100 = decT110_C010 * decT040_機_労務費一括割増
                        Else
                            ' 基礎単価 * 労務費一括割増
                            decV100 = decT110_C010 * decT040_労務
                        End If
                    End If

                    ' 通勤補正
                    '----------------------------------------------------------------------------------------------------
                    Dim decT040_通勤補正 As Decimal = 0
                    strV100 = Nothing
                    ' The value read here is applied below as the factor (1 + value).
                    If vmCyokkou.Parent_Property_Get_Value(L001_積算No, L002_階層ID, L002_階層ID, "5006", strV100) AndAlso Not String.IsNullOrEmpty(strV100) AndAlso strV100 <> "_" Then
                        Call Decimal.TryParse(strV100, decT040_通勤補正)
                    End If

                    ' 基礎単価区分
                    '----------------------------------------------------------------------------------------------------
                    Dim shtT114_I013 As Short = 0
                    strV100 = Nothing
                    ' Reads I013 of T114 for this hierarchy ID. Text that does not parse as Short
                    ' leaves 0.
                    If vmCalc.Calc_KigouSub_Data(0, 0, 101, 100, dt114.TableName, dt114.I013_単価区分_0_標準_1200_1299_賃料Column.ColumnName.Substring(0, 4), L002_階層ID.ToString, 0, 0, L001_積算No, 0, "", strV100, "", "", 0, 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                        Call Short.TryParse(strV100, shtT114_I013)
                    End If

                    ' 労務_冬期
                    '----------------------------------------------------------------------------------------------------
                    Dim sht労務_冬期 As Short = 0
                    strV100 = Nothing
                    ' Get_Kansuu resolves the named value 労務_冬期.
                    If vmCalc.Get_Kansuu(0, -1, "", 0, 0, "労務_冬期", "", strV100, 0, 0, "", "", 0, "", 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                        Call Short.TryParse(strV100, sht労務_冬期)
                    End If

                    ' When neither I013 nor 労務_冬期 resolves, both stay 0 and compare equal, so the
                    ' winter value is read and applied. For example, 22000 with commuting 0.05 and
                    ' winter 0.1 gives 22000 × 1.05 × 1.1 = 25410.
                    If shtT114_I013 = sht労務_冬期 Then
                        ' 冬期補正
                        '----------------------------------------------------------------------------------------------------
                        Dim decT040_冬期補正 As Decimal = 0
                        strV100 = Nothing
                        If vmCyokkou.Parent_Property_Get_Value(L001_積算No, L002_階層ID, L002_階層ID, "5005", strV100) AndAlso Not String.IsNullOrEmpty(strV100) AndAlso strV100 <> "_" Then
                            Call Decimal.TryParse(strV100, decT040_冬期補正)
                        End If
                        ' When no winter value is found, the factor is 1 + 0, so only the
                        ' commuting correction changes the result.
                        decV200 = decV100 * (1 + decT040_通勤補正) * (1 + decT040_冬期補正)
                    Else
                        ' Only the commuting correction applies on this branch.
                        decV200 = decV100 * (1 + decT040_通勤補正) * 1
                    End If

            End Select

            ' Decimal.ToString follows the current culture, so the decimal separator in the result
            ' text does too.
            m010_計算式 = decV200.ToString

            Calc_世話役1_標準 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_世話役1_標準 = False
        End Try

    End Function

    Public Function Calc_世話役2_標準(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                Dim intType As Integer
                Dim strV100 As String = Nothing

                If .Parent_Property_Get_Value(
                        L001_積算No, L002_階層ID,
                        L002_階層ID,
                        "M033",
                        strV100) Then
                    If String.IsNullOrEmpty(strV100) Then
                        intType = 0
                    Else
                        If strV100 = "_" Then
                            intType = 0
                        Else
                            If Integer.TryParse(strV100, intType) Then
                            End If
                        End If
                    End If
                Else
                    intType = 0
                End If

                m010_計算式 = "12345"

            End With

            Calc_世話役2_標準 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_世話役2_標準 = False
        End Try
    End Function

    Public Function Calc_機_１４欄_標準7位(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                Dim intType As Integer
                Dim strV100 As String = Nothing

                If .Parent_Property_Get_Value(
                        L001_積算No, L002_階層ID,
                        L002_階層ID,
                        "M033",
                        strV100) Then
                    If String.IsNullOrEmpty(strV100) Then
                        intType = 0
                    Else
                        If strV100 = "_" Then
                            intType = 0
                        Else
                            If Integer.TryParse(strV100, intType) Then
                            End If
                        End If
                    End If
                Else
                    intType = 0
                End If

                m010_計算式 = "12345"

            End With

            Calc_機_１４欄_標準7位 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_機_１４欄_標準7位 = False
        End Try
    End Function

    Public Function Calc_損料2_標準(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            With New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)

                Dim intType As Integer
                Dim strV100 As String = Nothing

                If .Parent_Property_Get_Value(
                        L001_積算No, L002_階層ID,
                        L002_階層ID,
                        "M033",
                        strV100) Then
                    If String.IsNullOrEmpty(strV100) Then
                        intType = 0
                    Else
                        If strV100 = "_" Then
                            intType = 0
                        Else
                            If Integer.TryParse(strV100, intType) Then
                            End If
                        End If
                    End If
                Else
                    intType = 0
                End If

                m010_計算式 = "12345"

            End With

            Calc_損料2_標準 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_損料2_標準 = False
        End Try
    End Function

    ''' <summary>
    ''' Computes 機_労務費一括割増. Each hourly rate is 機_割増賃金比 / 8 times a coefficient, rounded to 3 places
    ''' by the 四捨五入 function, then multiplied by the matching hours. Missing hours or coefficients
    ''' count as 0.
    ''' </summary>
    Public Function Calc_機_労務費一括割増(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean

        Try
            ' a_strM010 carries the arguments of each rounding call, with the value text in slot 0
            ' and the number of places in slot 1.
            Dim a_strM010(99) As String
            Dim a_strM020(99) As String
            Dim a_SelectKomokus(99) As String
            Dim dt031 As New DalvoNor.Model.DataSet_Sekkeisyo.T031DataTable
            Dim dt040 As New DalvoNor.Model.DataSet_Sekkeisyo.T040DataTable

            Dim strV100 As String = Nothing
            ' decC206 is the total, and decC203 and decC204 hold the first term and the night
            ' term.
            Dim decC206 As Decimal = 0D
            Dim decC203 As Decimal = 0D
            Dim decC204 As Decimal = 0D

            Dim vmCyokkou As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            Dim vmCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)

            ' 休日時間
            '----------------------------------------------------------------------------------------------------
            Dim decT040_C032_労務補正_休日 As Decimal = 0D
            strV100 = Nothing
            ' Holiday hours decide which of the two formulas below applies.
            If vmCyokkou.Parent_Property_Get_Value(L001_積算No, L002_階層ID, L002_階層ID, dt040.C032_労務補正_休日Column.ColumnName.Substring(0, 4), strV100) AndAlso Not String.IsNullOrEmpty(strV100) AndAlso strV100 <> "_" Then
                Call Decimal.TryParse(strV100, decT040_C032_労務補正_休日)
            End If

            ' 機_割増賃金比
            '----------------------------------------------------------------------------------------------------
            Dim decT040_機_割増賃金比 As Decimal = 0
            strV100 = Nothing
            ' The ratio text comes from Calc_機_割増賃金比, which gives 1 when no entry is set. A failed
            ' call leaves 0 here, which makes every term 0.
            If Calc_機_割増賃金比(L000_設計書No, L001_積算No, L002_階層ID, strV100) AndAlso Not String.IsNullOrEmpty(strV100) Then
                Call Decimal.TryParse(strV100, decT040_機_割増賃金比)
            End If

            ' 深夜割増係数
            '----------------------------------------------------------------------------------------------------
            Dim sngS021_深夜割増係数 As Single = 0
            strV100 = Nothing
            ' The night coefficient comes from T031 and is parsed as Single.
            If vmCalc.Calc_KigouSub_Data(0, 0, 101, 100, dt031.TableName, dt031.S021_労務補正_深夜Column.ColumnName.Substring(0, 4), L002_階層ID.ToString, 0, 0, L001_積算No, 0, "", strV100, "", "", 0, 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                Call Single.TryParse(strV100, sngS021_深夜割増係数)
            End If

            ' 深夜時間
            '----------------------------------------------------------------------------------------------------
            Dim decT040_C031_労務補正_深夜 As Decimal = 0D
            strV100 = Nothing
            ' Night hours are read for both branches.
            If vmCyokkou.Parent_Property_Get_Value(L001_積算No, L002_階層ID, L002_階層ID, dt040.C031_労務補正_深夜Column.ColumnName.Substring(0, 4), strV100) AndAlso Not String.IsNullOrEmpty(strV100) AndAlso strV100 <> "_" Then
                Call Decimal.TryParse(strV100, decT040_C031_労務補正_深夜)
            End If

            ' Holiday hours switch the first term from overtime to holiday. The night term is
            ' always added, and its coefficient sits on top of whichever of the two applies.
            If decT040_C032_労務補正_休日 = 0 Then
                ' 時間外時間
                '----------------------------------------------------------------------------------------------------
                Dim decT040_C030_労務補正_時間外 As Decimal = 0D
                strV100 = Nothing
                ' Overtime hours are used only on the branch without holiday hours.
                If vmCyokkou.Parent_Property_Get_Value(L001_積算No, L002_階層ID, L002_階層ID, dt040.C030_労務補正_時間外Column.ColumnName.Substring(0, 4), strV100) AndAlso Not String.IsNullOrEmpty(strV100) AndAlso strV100 <> "_" Then
                    Call Decimal.TryParse(strV100, decT040_C030_労務補正_時間外)
                End If

                ' 時間外割増係数
                '----------------------------------------------------------------------------------------------------
                Dim sngS020_時間外割増係数 As Single = 0
                strV100 = Nothing
                If vmCalc.Calc_KigouSub_Data(0, 0, 101, 100, dt031.TableName, dt031.S020_労務補正_時間外Column.ColumnName.Substring(0, 4), L002_階層ID.ToString, 0, 0, L001_積算No, 0, "", strV100, "", "", 0, 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                    Call Single.TryParse(strV100, sngS020_時間外割増係数)
                End If

                ' 四捨五入(機_割増賃金比 / 8 * 時間外割増係数, 3) * 時間外時間
                strV100 = Nothing
                ' The coefficients are Single, so the product is computed as Single before its
                ' text goes to the rounding function.
                a_strM010(0) = (decT040_機_割増賃金比 / 8 * sngS020_時間外割増係数).ToString
                ' The number of places, 3, is passed as text.
                a_strM010(1) = (3).ToString
                ' If the rounding call fails or returns blank, the term stays 0 rather than
                ' falling back to the unrounded value.
                If vmCalc.Calc_KansuuSub(L001_積算No, L002_階層ID, L002_階層ID.ToString, "四捨五入", CShort(2), a_strM010, 0, a_SelectKomokus, strV100, " ", 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                    ' Parsed under the current culture, in the form the rounding call returned.
                    Call Decimal.TryParse(strV100, decC203)
                End If
                ' The rounded hourly rate is multiplied by the hours after rounding, so the hours
                ' themselves are not rounded.
                decC203 = decC203 * decT040_C030_労務補正_時間外

                ' 四捨五入(機_割増賃金比 / 8 * (時間外割増係数 + 深夜割増係数), 3) * 深夜時間
                strV100 = Nothing
                ' The night rate adds the night coefficient to the overtime coefficient before
                ' rounding.
                a_strM010(0) = (decT040_機_割増賃金比 / 8 * (sngS020_時間外割増係数 + sngS021_深夜割増係数)).ToString
                a_strM010(1) = (3).ToString
                If vmCalc.Calc_KansuuSub(L001_積算No, L002_階層ID, L002_階層ID.ToString, "四捨五入", CShort(2), a_strM010, 0, a_SelectKomokus, strV100, " ", 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                    Call Decimal.TryParse(strV100, decC204)
                End If
                decC204 = decC204 * decT040_C031_労務補正_深夜

                ' For example, take ratio 1, overtime coefficient 0.25, night coefficient 0.5, 2
                ' overtime hours and 1 night hour. Overtime gives 0.03125 → 0.031 × 2 = 0.062,
                ' night gives 0.09375 → 0.094 × 1 = 0.094, and the total is 0.156.
                decC206 = decC203 + decC204
            Else
                ' 休日割増係数
                '----------------------------------------------------------------------------------------------------
                Dim sngS022_休日割増係数 As Single = 0
                strV100 = Nothing
                ' The holiday coefficient comes from T031.
                If vmCalc.Calc_KigouSub_Data(0, 0, 101, 100, dt031.TableName, dt031.S022_労務補正_休日Column.ColumnName.Substring(0, 4), L002_階層ID.ToString, 0, 0, L001_積算No, 0, "", strV100, "", "", 0, 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                    Call Single.TryParse(strV100, sngS022_休日割増係数)
                End If

                ' 四捨五入(機_割増賃金比 / 8 * 休日割増係数, 3) * 休日時間
                strV100 = Nothing
                ' Holiday hours greater than 0 lead here. The same rounding applies, with the
                ' holiday coefficient in place of the overtime one.
                a_strM010(0) = (decT040_機_割増賃金比 / 8 * sngS022_休日割増係数).ToString
                a_strM010(1) = (3).ToString
                If vmCalc.Calc_KansuuSub(L001_積算No, L002_階層ID, L002_階層ID.ToString, "四捨五入", CShort(2), a_strM010, 0, a_SelectKomokus, strV100, " ", 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                    Call Decimal.TryParse(strV100, decC203)
                End If
                decC203 = decC203 * decT040_C032_労務補正_休日

                ' 四捨五入(機_割増賃金比 / 8 * (休日割増係数 + 深夜割増係数), 3) * 深夜時間
                strV100 = Nothing
                ' On this branch the night rate is built on the holiday coefficient.
                a_strM010(0) = (decT040_機_割増賃金比 / 8 * (sngS022_休日割増係数 + sngS021_深夜割増係数)).ToString
                a_strM010(1) = (3).ToString
                If vmCalc.Calc_KansuuSub(L001_積算No, L002_階層ID, L002_階層ID.ToString, "四捨五入", CShort(2), a_strM010, 0, a_SelectKomokus, strV100, " ", 0, 0, "") AndAlso Not String.IsNullOrEmpty(strV100) Then
                    Call Decimal.TryParse(strV100, decC204)
                End If
                decC204 = decC204 * decT040_C031_労務補正_深夜

                ' For example, ratio 1, holiday coefficient 0.35, night coefficient 0.25, 8
                ' holiday hours and 1 night hour give 0.04375 → 0.044 × 8 = 0.352 and 0.075 × 1 =
                ' 0.075, for a total of 0.427.
                decC206 = decC203 + decC204
            End If

            ' The total is returned as text in the current culture's number format.
            m010_計算式 = decC206.ToString

            Calc_機_労務費一括割増 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_機_労務費一括割増 = False
        End Try

    End Function

    ''' <summary>
    ''' Reads 機_割増賃金比 from the 割増賃金比 entry in the item's [備考] through the 取り出し function.
    ''' </summary>
    Public Function Calc_機_割増賃金比(
                        ByVal L000_設計書No As Integer,
                        ByVal L001_積算No As Integer,
                        ByVal L002_階層ID As Integer,
                        ByRef m010_計算式 As String) As Boolean
        Try

            Dim a_strM010(99) As String
            Dim a_strM020(99) As String
            Dim a_SelectKomokus(99) As String
            With New ViewModel_Calc(_intDataSet_Sekkeisyo_No)

                Dim strC240 As String = Nothing
                ' The ratio defaults to 1 when the entry is absent or blank. Text that is present
                ' but not a number gives 0, because TryParse writes 0 on failure.
                Dim dblT031_C010_機_割増賃金比 As Decimal = 1.0D
                strC240 = Nothing
                ' The two arguments name the source, the [備考] field, and the entry to take from
                ' it.
                a_strM010(0) = "[備考]"
                a_strM010(1) = "割増賃金比"

                ' 取り出し is called with 2 arguments, and its result comes back as text in strC240.
                If .Calc_KansuuSub(
                    L001_積算No, L002_階層ID,
                    L002_階層ID.ToString, "取り出し",
                CShort(2), a_strM010, 0, a_SelectKomokus, strC240, " ", 0, 0, "") AndAlso Not String.IsNullOrEmpty(strC240) Then
                    Call Decimal.TryParse(strC240, dblT031_C010_機_割増賃金比)
                End If

                ' CStr formats the Decimal with the current culture.
                m010_計算式 = CStr(dblT031_C010_機_割増賃金比)
            End With

            Calc_機_割増賃金比 = True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) : _myFilelog.Append(ex.Message, EventLogEntryType.Warning) : _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Calc_機_割増賃金比 = False
        End Try

    End Function

#End Region


End Class
