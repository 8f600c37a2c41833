Option Strict Off
Option Explicit On

Imports FenleTra
Imports FenleTra.Common
Imports FenleTra.Common.SkIntegerMath
Imports FenleTra.Common.ObraNex

Imports DalvoNor.Model.DataSet_Sekkeisyo
Imports DalvoNor.Model.DataSet_User
Imports DalvoNor.Model.DataSet_Hyoujyun

Imports FenleTra.ViewModel
Imports DalvoNor.Model

''' <summary>
''' Builds unit-price table entries in a design document. AddNew_Tankahyou finds the standard (T154)
''' or user (T254) table that applies to a detail ID on a date and writes a hierarchy row and a
''' header row. AddNew_Tankahyou_Meisai then adds one row per table line through the basic-price,
''' rental-price and machine-operation view models, or recurses for nested tables. Every lookup goes
''' through dictionaries shared via Application.Current.Properties, which map padded key strings to
''' row positions in the standard and user datasets; each loader appends rows and then indexes only
''' the positions from the index's current Count onward. Table data is loaded on demand by
''' Get_Tankahyou_Data_Hyoujyun and Get_Tankahyou_Data_User, each a chain of fill steps followed by
''' expand steps that split packed rows at Chr(8) into separate rows and write them back through the
''' data managers. TankaHyou_Kousyu separately compares flag strings against the periods held in the
''' protection data.
''' </summary>
Public Class ViewModel_Tankahyou
    Inherits ViewModel_Base

    ''' <summary>
    ''' Holds the connection strings that both data managers are built from. It must already be
    ''' stored under "variable" in the application properties when either constructor runs, because
    ''' the constructors read CS_Hyoujyun and CS_User from it at once.
    ''' </summary>
    Public _Global_Variable As Global_Variable

    ''' <summary>
    ''' Design-document number passed to each view model that the AddNew methods create. The
    ''' parameterless constructor leaves it at 0.
    ''' </summary>
    Public _intDataSet_Sekkeisyo_No As Integer

    ''' <summary>
    ''' Standard and user datasets, taken by reference from the application properties. Every fill
    ''' in this class appends to their tables, and the integer values in the maps below are row
    ''' positions in these tables.
    ''' </summary>
    Public _dsHyoujyun As DataSet_Hyoujyun
    Public _dsUser As DataSet_User


    ''' <summary>
    ''' Each FillBy and Update call in this class goes through one of these two managers. They are
    ''' created fresh for each instance, and only the connection strings are shared.
    ''' </summary>
    Public _dmHyoujyun As DataManager_Hyoujyun
    Public _dmUser As DataManager_User

    ''' <summary>
    ''' Row-position indexes (Dictionary(Of String, Integer)) and grouped maps (Dictionary(Of
    ''' String, Object)) for the standard tables T150 to T154. The T25x fields below are the
    ''' user-table counterparts. Keys are ten- or five-digit padded numbers and text IDs joined
    ''' by vbCr.
    ''' </summary>
    Public _dicIndex_T150_L000_A000_L003 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Values are SortedDictionary(Of String, Integer) maps from padded line number to row
    ''' position. Option Strict Off converts them on read, so a stored value of another type
    ''' fails with InvalidCastException at the read.
    ''' </summary>
    Public _dicL003_T150_L000_A000 As Dictionary(Of String, Object)
    ''' <summary>
    ''' Key is L000 (ten digits), A000, L003 (ten digits), I000 and I001 (five digits each) and L004
    ''' (ten digits), joined by vbCr. The value is the row position in T151.
    ''' </summary>
    Public _dicIndex_T151_L000_A000_L003_I000_I001_L004 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Key is L000, A000 and the condition ID L003, each number padded to ten digits and joined by
    ''' vbCr. The value is the row position in T152.
    ''' </summary>
    Public _dicIndex_T152_L000_A000_L003 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Key is L000, A000, I000 (five digits), then L010, L003 and L011 (ten digits each), joined by
    ''' vbCr. The value is the row position in T153.
    ''' </summary>
    Public _dicIndex_T153_L000_A000_I000_L010_L003_L011 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Key is the padded L000 and the A000 joined by vbCr, the same text that the period maps hold
    ''' as values. The value is the row position in T154.
    ''' </summary>
    Public _dicIndex_T154_L000_A000 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Values are Dictionary(Of String, String) maps from a validity period to a T154 key,
    ''' grouped by A004.
    ''' </summary>
    Public _dicL000_A000_T154_A004_D000_D001 As Dictionary(Of String, Object)

    Public _dicIndex_T250_L000_A000_L003 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Filled by Get_Tankahyou_Meisai_User and rebuilt per table by Expand_Tankahyou_Meisai_User.
    ''' Only the "Z" branch of AddNew_Tankahyou_Meisai reads it.
    ''' </summary>
    Public _dicL003_T250_L000_A000 As Dictionary(Of String, Object)
    Public _dicIndex_T251_L000_A000_L003_I000_I001_L004 As Dictionary(Of String, Integer)
    Public _dicIndex_T252_L000_A000_L003 As Dictionary(Of String, Integer)
    Public _dicIndex_T253_L000_A000_I000_L010_L003_L011 As Dictionary(Of String, Integer)
    Public _dicIndex_T254_L000_A000 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Entries come from two paths. Get_Tankahyou_Meisyou_User fills T254 by A004 = A001 and stores
    ''' its map under that value, and the second-table step of Get_Tankahyou_Meisyou stores one
    ''' under a fetched row's A004. In both cases the key is an A004 value, so either path can
    ''' satisfy a later search for it, and the loader is then skipped.
    ''' </summary>
    Public _dicL000_A000_T254_A004_D000_D001 As Dictionary(Of String, Object)

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        ' TryCast gives Nothing when the key is missing or holds another type. Global_Variable
        ' must be present, because the data-manager lines below read its connection strings
        ' without a check.
        _Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Global_Variable)

        ' The datasets are the same objects that the application properties hold, not copies. Rows
        ' filled, added or deleted through this instance are therefore visible to every other
        ' holder of these properties.
        _dsHyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
        _dsUser = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DataSet_User)

        ' A new manager is created for each instance; only the connection string comes from shared
        ' state.
        _dmHyoujyun = New DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
        _dmUser = New DataManager_User(_Global_Variable.CS_User)

        ' Each map is the same dictionary object as the one in the application properties. Entries
        ' added by any instance stay for the life of the application and are seen by all
        ' instances. A missing key leaves the field Nothing, and the first ContainsKey on it then
        ' throws inside the calling method's Try.
        _dicIndex_T150_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t150_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicL003_T150_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l003_t150_l000_a000"), Dictionary(Of String, Object))
        _dicIndex_T151_L000_A000_L003_I000_I001_L004 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t151_l000_a000_l003_i000_i001_l004"), Dictionary(Of String, Integer))
        _dicIndex_T152_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t152_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicIndex_T153_L000_A000_I000_L010_L003_L011 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t153_l000_a000_i000_l010_l003_l011"), Dictionary(Of String, Integer))
        _dicIndex_T154_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t154_l000_a000"), Dictionary(Of String, Integer))
        _dicL000_A000_T154_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l000_a000_t154_a004_d000_d001"), Dictionary(Of String, Object))

        ' The user maps are read the same way under the matching "dic_user_" keys and share the
        ' key layout of their standard counterparts.
        _dicIndex_T250_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t250_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicL003_T250_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_user_l003_t250_l000_a000"), Dictionary(Of String, Object))
        _dicIndex_T251_L000_A000_L003_I000_I001_L004 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t251_l000_a000_l003_i000_i001_l004"), Dictionary(Of String, Integer))
        _dicIndex_T252_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t252_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicIndex_T253_L000_A000_I000_L010_L003_L011 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t253_l000_a000_i000_l010_l003_l011"), Dictionary(Of String, Integer))
        _dicIndex_T254_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t254_l000_a000"), Dictionary(Of String, Integer))
        _dicL000_A000_T254_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_user_l000_a000_t254_a004_d000_d001"), Dictionary(Of String, Object))


    End Sub

    ''' <summary>
    ''' Default Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal intDataSet_Sekkeisyo_No As Integer)
        ' Performs the same property reads, in the same order, as the parameterless constructor.
        ' The only difference is the design-document number stored at the end.
        MyBase.New()

        _Global_Variable = TryCast(System.Windows.Application.Current.Properties("variable"), Global_Variable)

        _dsHyoujyun = TryCast(System.Windows.Application.Current.Properties("dataset_hyoujyun"), DataSet_Hyoujyun)
        _dsUser = TryCast(System.Windows.Application.Current.Properties("dataset_user"), DataSet_User)

        _dmHyoujyun = New DataManager_Hyoujyun(_Global_Variable.CS_Hyoujyun)
        _dmUser = New DataManager_User(_Global_Variable.CS_User)

        _dicIndex_T150_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t150_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicL003_T150_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l003_t150_l000_a000"), Dictionary(Of String, Object))
        _dicIndex_T151_L000_A000_L003_I000_I001_L004 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t151_l000_a000_l003_i000_i001_l004"), Dictionary(Of String, Integer))
        _dicIndex_T152_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t152_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicIndex_T153_L000_A000_I000_L010_L003_L011 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t153_l000_a000_i000_l010_l003_l011"), Dictionary(Of String, Integer))
        _dicIndex_T154_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_index_t154_l000_a000"), Dictionary(Of String, Integer))
        _dicL000_A000_T154_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_hyoujyun_l000_a000_t154_a004_d000_d001"), Dictionary(Of String, Object))

        _dicIndex_T250_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t250_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicL003_T250_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_user_l003_t250_l000_a000"), Dictionary(Of String, Object))
        _dicIndex_T251_L000_A000_L003_I000_I001_L004 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t251_l000_a000_l003_i000_i001_l004"), Dictionary(Of String, Integer))
        _dicIndex_T252_L000_A000_L003 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t252_l000_a000_l003"), Dictionary(Of String, Integer))
        _dicIndex_T253_L000_A000_I000_L010_L003_L011 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t253_l000_a000_i000_l010_l003_l011"), Dictionary(Of String, Integer))
        _dicIndex_T254_L000_A000 = TryCast(System.Windows.Application.Current.Properties("dic_user_index_t254_l000_a000"), Dictionary(Of String, Integer))
        _dicL000_A000_T254_A004_D000_D001 = TryCast(System.Windows.Application.Current.Properties("dic_user_l000_a000_t254_a004_d000_d001"), Dictionary(Of String, Object))


        Try
            ' Only this overload sets the number that AddNew_Tankahyou and AddNew_Tankahyou_Meisai
            ' hand to the helper view models they construct.
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
        End Try

    End Sub

    ''' <summary>
    ''' Adds one unit-price table to the design document. This means a hierarchy row in T000, a
    ''' T040 row named from the standard or user table that applies to strA001 on dtmNendo, and
    ''' then every detail line of that table. Any failure is logged and False is returned.
    ''' </summary>
    Public Function AddNew_Tankahyou(ByVal intL000 As Integer, ByVal intL001 As Integer, ByVal intL002 As Integer, _
                            ByVal intL003 As Integer, ByVal intL004 As Integer, ByVal intL005 As Integer, _
                            ByVal strA001 As String, ByVal strA006 As String, ByVal strA007 As String, ByVal strA008 As String, _
                            ByVal dtmNendo As Date, ByVal decC010 As Decimal) As Boolean
        Try
            '追加モジュール取得
            Dim _ViewModel_Cyokkou As New ViewModel_Cyokkou(_intDataSet_Sekkeisyo_No)
            Dim _ViewModel_Calc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
            Dim clsStringData_ As New FenleTra.Common.ObraNex.DalviLin
            ' NewT000Row and NewT040Row only create detached rows with the table schema. The rows
            ' join their tables at the Add calls further down, after the name lookup has
            ' succeeded.
            Dim recT000_ As DataSet_Sekkeisyo.T000Row = _ViewModel_Cyokkou._dsSekkeisyo.T000.NewT000Row
            Dim recT040_ As DataSet_Sekkeisyo.T040Row = _ViewModel_Cyokkou._dsSekkeisyo.T040.NewT040Row
            '
            '階層カウントIDの設定
            '
            _ViewModel_Cyokkou.GetNew_L002(intL002)
            '
            recT000_.L000_設計書No = intL000
            ' intL002 is written here, after the GetNew_L002 call above. Whatever it holds after
            ' that call is what the T000 row, the T040 row and the parent argument of every detail
            ' line receive.
            recT000_.L001_設計書階層積算No = intL001
            recT000_.L002_設計書階層カウントNo = intL002
            ' Parent and row values are copied from the caller unchanged; only L005 below can be
            ' adjusted.
            recT000_.L004_設計書階層親No = intL004
            recT000_.L003_設計書階層行 = intL003
            ' A zero L005 is replaced by the row's own L002; for example, L002 = 17 and L005 =
            ' 0 give L005 = 17. The replaced value is also what the detail lines receive
            ' further down.
            If intL005 = 0 Then
                intL005 = intL002
            End If
            recT000_.L005_設計書階引用ID = intL005
            '
            recT040_.L000_設計書No = intL000
            ' The header row takes the same L000, L001 and L002 as the T000 row built above. D000
            ' records dtmNendo, the date that the table is chosen for.
            recT040_.L001_積算No = intL001
            recT040_.L002_階層ID = intL002
            recT040_.D000_対象年月日 = dtmNendo

            ' The caller's A006 stays only until a table is found. Both Set_Tankahyou_Meisyou_
            ' methods then overwrite it with "B".
            recT040_.A006_区分 = strA006
            Select Case strA008
                Case "K"
                Case "N"
                Case "U"
            End Select
            ' A008 is written as given. The detail lines receive the same strA008 as their
            ' fallback type when their own A008 is missing or blank.
            recT040_.A008_Type = strA008
            ' A001 keeps the caller's detail ID, the same value that the lookup below searches the
            ' validity periods for.
            recT040_.A001_明細ID = strA001

            '名称、規格、備考、単位必要な場合を補完
            Dim intTank_StdUser_FukuSuu_ As Integer = 0
            Dim intTank_Hyoujyun_Index_ As Integer = 0
            Dim intTank_User_Index_ As Integer = 0
            Dim intTank_FukuSuu_Index_ As Integer = 0
            Dim blnTank_Data_ As Boolean = False
            ' Stays unassigned until a table row is chosen. It then holds that row's A000, which
            ' decides which line map AddNew_Tankahyou_Meisai reads.
            Dim strA000_Kanri_ As String

            ' A False result and "no table found" both end in an exception, which the Catch
            ' below logs and turns into a False return.
            If Get_Tankahyou_Meisyou(intL000, intL001, strA001, dtmNendo, intTank_StdUser_FukuSuu_, intTank_Hyoujyun_Index_, intTank_User_Index_, intTank_FukuSuu_Index_, blnTank_Data_) Then
                ' Get_Tankahyou_Meisyou sets blnData True only together with a FukuSuu of 1 or 2.
                ' So when it is True, one of those two branches below runs and assigns
                ' strA000_Kanri_ before anything else.
                If blnTank_Data_ Then
                    ' FukuSuu 1 means the last match came from the standard pass and 2 from the
                    ' user pass. In case 1, a user index found for the standard key still makes
                    ' the T254 row supply the names.
                    Select Case intTank_StdUser_FukuSuu_
                        Case 0
                            ' 標準使用　単価表無し
                        Case 1
                            ' 標準使用　単価表有り
                            If intTank_User_Index_ > -1 Then
                                '（例）　ユーザー歩掛あり
                                Dim recT254_ As T254Row = _dsUser.T254.Item(intTank_User_Index_)

                                ' The T254 row reached from the standard key has the same L000 and
                                ' A000 as the standard table, so AddNew_Tankahyou_Meisai is given
                                ' the same A000 whichever row supplies the names.
                                strA000_Kanri_ = recT254_.A000_単価表カウントID

                                ' A False from Set_Tankahyou_Meisyou_User only leaves the
                                ' Select; the row is still completed and added below.
                                If Not Set_Tankahyou_Meisyou_User(recT040_, recT254_) Then
                                    Exit Select
                                End If
                            Else
                                '（例）　ユーザー歩掛が無い場合
                                Dim recT154_ As DalvoNor.Model.DataSet_Hyoujyun.T154Row = _dsHyoujyun.T154.Item(intTank_Hyoujyun_Index_)

                                ' Without a user counterpart, the standard T154 row supplies both
                                ' the header names and the A000 for the detail lines.
                                strA000_Kanri_ = recT154_.A000_単価表カウントID

                                If Not Set_Tankahyou_Meisyou_Hyoujyun(recT040_, recT154_) Then
                                    Exit Select
                                End If
                            End If
                        ' Reached when the user pass matched. It wins over any standard match
                        ' because that pass runs second. The detail source is still chosen from
                        ' this A000's second character, not from the fact that the row came from
                        ' T254.
                        Case 2
                            '（例）　ユーザー歩掛あり(規格違い)
                            Dim recT254_ As T254Row = _dsUser.T254.Item(intTank_User_Index_)

                            strA000_Kanri_ = recT254_.A000_単価表カウントID

                            If Not Set_Tankahyou_Meisyou_User(recT040_, recT254_) Then
                                Exit Select
                            End If
                    End Select
                Else
                    Throw New System.ApplicationException("単価表名称がありません。")
                End If
            Else
                Throw New System.ApplicationException("単価表名称の取得に失敗しました。")
            End If

            'レコードをセット
            recT040_.C010_数量 = 0
            ' The header's quantity, unit price, amount, coefficient and both flags start at 0
            ' whichever table was found.
            recT040_.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = 0
            recT040_.C012_金額 = 0
            recT040_.C020_係数 = 0
            recT040_.I010_被系 = 0
            recT040_.I011_集計 = 0

            ' Both rows are added only after the lookup, so an exception thrown above leaves
            ' T000 and T040 unchanged. If AddNew_Tankahyou_Meisai fails afterwards, these two
            ' rows stay in the dataset.
            _ViewModel_Cyokkou._dsSekkeisyo.T000.AddT000Row(recT000_)
            _ViewModel_Cyokkou._dsSekkeisyo.T040.AddT040Row(recT040_)

            ' strA000_Kanri_ is the A000 of the row chosen above, so the detail lines come
            ' from the same table that supplied the name.
            If Not AddNew_Tankahyou_Meisai(intL000, intL001, intL002, intL003, intL004, intL005, strA000_Kanri_, strA006, strA007, strA008, dtmNendo) Then
                ' No logging happens at this point. Exceptions inside AddNew_Tankahyou_Meisai are
                ' logged there, and a False passed up from a line-type view model reaches the
                ' caller here without any message.
                Return False
            End If

            Return True

        Catch ex As Exception

            ' Catch blocks throughout this class write the exception message to _myEventlog,
            ' _myFilelog and _myMessagelog as a warning with ID 1. Here False follows, so the
            ' caller sees only the Boolean result.
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Adds one document row for each detail line of table strA000, choosing by the line's
    ''' A006: "D" basic price, "H" rental price, "J" machine operation and "B" a nested
    ''' unit-price table. Lines with any other A006 are skipped.
    ''' </summary>
    Public Function AddNew_Tankahyou_Meisai(ByVal intL000 As Integer, ByVal intL001 As Integer, ByVal intL002 As Integer, _
                            ByVal intL003 As Integer, ByVal intL004 As Integer, ByVal intL005 As Integer, _
                            ByVal strA000 As String, ByVal strA006 As String, ByVal strA007 As String, ByVal strA008 As String, _
                            ByVal dtmNendo As Date) As Boolean
        Try
            '追加モジュール取得
            Dim _ViewModel_KisoTanka As New ViewModel_KisoTanka(_intDataSet_Sekkeisyo_No)
            Dim _ViewModel_SonryouTanka As New ViewModel_SonryouTanka(_intDataSet_Sekkeisyo_No)
            Dim _ViewModel_KikaiUnten As New ViewModel_KikaiUnten(_intDataSet_Sekkeisyo_No)
            ' Stays 0, so the line maps are searched only under L000 = 0. That is the design
            ' number under which Get_Tankahyou_Meisyou loads its tables.
            Dim intHyoujunStandardType As Integer = 0

            Dim strA001_, strA005_, strA006_, strA007_, strA008_ As String
            ' intOrigin receives each line's row position from the line map.
            Dim intOrigin As Integer
            ' intWorkL002 is never assigned in this method, so each callee receives 0 as its own
            ' L002. intWorkL003 takes each line's L003 in turn.
            Dim intWorkL002, intWorkL003 As Integer
            '
            Dim intL002_Meisai_Kihon_ As Integer = intL002
            Dim strA000_Key_ As String

            ' I010 and I011 stay 0 for every line. decC010 is overwritten for each line before
            ' use.
            Dim intI010 As Integer = 0
            Dim intI011 As Integer = 0
            Dim decC010 As Decimal = 0

            '
            '標準単価表のレコードから明細書きの単価表を取得
            '
            strA000_Key_ = intHyoujunStandardType.ToString(New String("0", 10)) + vbCr + strA000
            ' The second character of A000 picks the source: "0" reads T150 in the standard
            ' dataset and "Z" reads T250 in the user dataset. Any other value adds nothing and
            ' returns True.
            Select Case strA000.Substring(1, 1)
                Case "0"
                    ' If the table's lines were never loaded into the line map, nothing is
                    ' added and the call still succeeds.
                    If _dicL003_T150_L000_A000.ContainsKey(strA000_Key_) Then
                        Dim dicL003_ As SortedDictionary(Of String, Integer) = _dicL003_T150_L000_A000(strA000_Key_)

                        ' The loop variable reuses strA000_Key_; from here it holds the padded
                        ' line number.
                        For Each strA000_Key_ In dicL003_.Keys
                            ' Lines come in key order. Because L003 is padded to ten digits,
                            ' "0000000002" sorts before "0000000010", so non-negative lines are
                            ' visited in numeric order.
                            intOrigin = dicL003_(strA000_Key_)
                            With _dsHyoujyun.T150.Item(intOrigin)
                                intWorkL003 = .L003_単価表行
                                ' Lines with L003 of 0 or below produce no document row. This
                                ' excludes the packed line -1 and the line numbered 0.
                                If intWorkL003 > 0 Then
                                    If Not .IsA001_単価表明細IDNull Then
                                        ' A null A001 is passed on as Nothing; what a missing ID
                                        ' means is left to the callee.
                                        strA001_ = .A001_単価表明細ID
                                    Else
                                        strA001_ = Nothing
                                    End If

                                    '単価表共通ID
                                    If Not .IsA005_単価表共通IDNull Then
                                        strA005_ = .A005_単価表共通ID
                                    End If

                                    If Not .IsA006_区分Null Then
                                        strA006_ = .A006_区分
                                    Else
                                        ' A missing A006 becomes " ", which matches no case
                                        ' below, so that line adds no row.
                                        strA006_ = " "
                                    End If

                                    If Not .IsA007_標準ユーザーNull Then
                                        ' A missing A007 becomes a single space, which is passed
                                        ' to the callee unchanged.
                                        strA007_ = .A007_標準ユーザー
                                    Else
                                        strA007_ = " "
                                    End If

                                    If Not .IsA008_TypeNull Then
                                        strA008_ = .A008_Type
                                    Else
                                        ' A missing or blank A008 takes the caller's A008, so
                                        ' a nested table inherits its parent's type.
                                        strA008_ = strA008
                                    End If

                                    If strA008_ = " " Then
                                        strA008_ = strA008
                                    End If

                                    If Not .IsC010_数量Null Then
                                        decC010 = .C010_数量
                                    Else
                                        ' decC010 is set for every line, so a line with no
                                        ' quantity gets 0 instead of the previous line's
                                        ' value.
                                        decC010 = 0
                                    End If

                                    Select Case strA006_
                                        Case "D" '基礎単価行
                                            ' Each detail row gets the header's L002 as its
                                            ' parent and the header's L005.
                                            If Not _ViewModel_KisoTanka.AddNew_KisoTanka(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, intI010, intI011, decC010) Then
                                                ' The first failing line stops the loop with False.
                                                ' Document rows already added for earlier lines stay
                                                ' where they are.
                                                Return False
                                            End If

                                        Case "H" '損料単価行
                                            If Not _ViewModel_SonryouTanka.AddNew_SonryouTanka(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, intI010, intI011, decC010) Then
                                                Return False
                                            End If

                                        ' "J" lines are the only type whose callee receives no
                                        ' I010 and I011 arguments.
                                        Case "J" '機械運転行
                                            If Not _ViewModel_KikaiUnten.AddNew_KikaiUnten(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, decC010) Then
                                                Return False
                                            End If

                                        Case "B" '単価表の行で規格違い単価表 
                                            ' A "B" line recurses into AddNew_Tankahyou, which
                                            ' adds its own header and lines, so the nesting
                                            ' depth follows the data. A table that reaches
                                            ' itself through "B" lines recurses without end.
                                            If Not AddNew_Tankahyou(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, decC010) Then
                                                Return False
                                            End If
                                    End Select


                                End If
                            End With
                        Next
                    End If

                ' The same steps as the "0" branch, run over T250 in the user dataset.
                Case "Z"
                    If _dicL003_T250_L000_A000.ContainsKey(strA000_Key_) Then
                        Dim dicL003_ As SortedDictionary(Of String, Integer) = _dicL003_T250_L000_A000(strA000_Key_)

                        For Each strA000_Key_ In dicL003_.Keys
                            intOrigin = dicL003_(strA000_Key_)
                            ' Row positions here come from the user line map that
                            ' Get_Tankahyou_Meisai_User and Expand_Tankahyou_Meisai_User maintain.
                            ' The per-line handling below matches the "0" branch field for field.
                            With _dsUser.T250.Item(intOrigin)
                                intWorkL003 = .L003_単価表行
                                If intWorkL003 > 0 Then
                                    If Not .IsA001_単価表明細IDNull Then
                                        strA001_ = .A001_単価表明細ID
                                    Else
                                        strA001_ = Nothing
                                    End If

                                    '単価表共通ID
                                    If Not .IsA005_単価表共通IDNull Then
                                        strA005_ = .A005_単価表共通ID
                                    End If

                                    If Not .IsA006_区分Null Then
                                        strA006_ = .A006_区分
                                    Else
                                        strA006_ = " "
                                    End If

                                    If Not .IsA007_標準ユーザーNull Then
                                        strA007_ = .A007_標準ユーザー
                                    Else
                                        strA007_ = " "
                                    End If

                                    If Not .IsA008_TypeNull Then
                                        strA008_ = .A008_Type
                                    Else
                                        strA008_ = strA008
                                    End If

                                    If strA008_ = " " Then
                                        strA008_ = strA008
                                    End If

                                    If Not .IsC010_数量Null Then
                                        decC010 = .C010_数量
                                    Else
                                        decC010 = 0
                                    End If

                                    Select Case strA006_
                                        Case "D" '基礎単価行
                                            If Not _ViewModel_KisoTanka.AddNew_KisoTanka(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, intI010, intI011, decC010) Then
                                                Return False
                                            End If

                                        Case "H" '損料単価行
                                            If Not _ViewModel_SonryouTanka.AddNew_SonryouTanka(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, intI010, intI011, decC010) Then
                                                Return False
                                            End If

                                        Case "J" '機械運転行
                                            If Not _ViewModel_KikaiUnten.AddNew_KikaiUnten(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, decC010) Then
                                                Return False
                                            End If

                                        Case "B" '単価表の行で規格違い単価表 
                                            If Not AddNew_Tankahyou(intL000, intL001, intWorkL002, intWorkL003, intL002_Meisai_Kihon_, intL005, strA001_, strA006_, strA007_, strA008_, dtmNendo, decC010) Then
                                                Return False
                                            End If
                                    End Select


                                End If
                            End With
                        Next
                    End If
            End Select

            Return True

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try
    End Function


    ''' <summary>
    ''' Finds the unit-price table that applies to A001 on dtmNendo. Standard tables in T154 are
    ''' searched first, then user tables in T254, and both are loaded from the database on first
    ''' use. intHyoujyun_User_FukuSuu is -1 when nothing matched, 1 for a standard match and 2
    ''' for a user match. A user match overrides a standard one because it is checked second.
    ''' The index outputs are row positions in T154 and T254, or -1. The method returns False
    ''' on an exception or when the found table's data fails to load; whether a table was
    ''' found is reported in blnData.
    ''' </summary>
    Public Function Get_Tankahyou_Meisyou(ByVal intL000 As Integer, ByVal intL001 As Integer, ByVal strA001 As String, _
                            ByVal dtmNendo As Date, _
                            ByRef intHyoujyun_User_FukuSuu As Integer, _
                            ByRef intData_Hyoujyun_Index As Integer, _
                            ByRef intData_User_Index As Integer, _
                            ByRef intData_FukuSuu_Index As Integer, _
                            ByRef blnData As Boolean) As Boolean
        Try
            Dim strWork000 As String
            Dim dtmStartDay, dtmEndDay As Date
            Dim strTankaKanri As String
            Dim strExistKanriID As String
            Dim intWorkL000 As Integer
            Dim strWorkA000 As String
            Dim strA000_Standard_User As String
            ' Holds a table's row count taken just before a single-row fill, so the position of a
            ' newly fetched row is known. The user pass reuses it for T154.
            Dim intT254RowCount As Integer

            strTankaKanri = ""
            strExistKanriID = ""
            strWorkA000 = ""
            intWorkL000 = 0
            strA000_Standard_User = ""
            ' All outputs are reset first, so the caller never sees values left from an
            ' earlier call.
            intHyoujyun_User_FukuSuu = -1
            intData_Hyoujyun_Index = -1
            intData_User_Index = -1
            intData_FukuSuu_Index = -1
            blnData = False
            '
            ' 標準使用
            '
            '標準使用　単価表無し数量と単位を自動作成
            intWorkL000 = 0

            ' The map for A001 is built once. The load's return value is not checked; the
            ' ContainsKey below decides whether there is anything to search.
            If Not _dicL000_A000_T154_A004_D000_D001.ContainsKey(strA001) Then
                ' The standard tables for A001 are fetched under L000 = 0, the value intWorkL000
                ' was just given.
                Get_Tankahyou_Meisyou_Hyoujyun(intWorkL000, strA001)
            End If

            strTankaKanri = ""
            ' After the load attempt, a missing map means that no standard table could be stored
            ' for this A001. The standard pass then matches nothing and the second-table step is
            ' skipped.
            If _dicL000_A000_T154_A004_D000_D001.ContainsKey(strA001) Then
                Dim dic_A000_ As Dictionary(Of String, String) = _dicL000_A000_T154_A004_D000_D001(strA001)
                Dim arrString() As String
                ' Each key is a validity period: start and end formatted yyyy/MM/dd and joined
                ' by vbCr. Both ends are inclusive. If several periods cover dtmNendo, the one
                ' visited last wins.
                For Each strWork000 In dic_A000_.Keys
                    ' Each key holds exactly one vbCr, so the split gives the start date at index
                    ' 0 and the end date at index 1.
                    arrString = strWork000.Split(vbCr)
                    ' For example, the period 2020/04/01 to 2021/03/31 covers dtmNendo 2020/10/01
                    ' and 2021/03/31 but not 2021/04/01. The keys are written and read back under
                    ' the current culture, whose date separator replaces the "/" of the format on
                    ' both sides.
                    If Date.TryParse(arrString(0), dtmStartDay) AndAlso _
                        Date.TryParse(arrString(1), dtmEndDay) AndAlso _
                        (dtmStartDay <= dtmNendo And dtmEndDay >= dtmNendo) Then
                        ' strTankaKanri is kept even when the T154 index lacks the key, so the
                        ' second-table step below still runs for it.
                        strTankaKanri = dic_A000_(strWork000)

                        ' 一次単価表がある時　有の時起動
                        If _dicIndex_T154_L000_A000.ContainsKey(strTankaKanri) Then
                            intHyoujyun_User_FukuSuu = 1
                            intData_Hyoujyun_Index = _dicIndex_T154_L000_A000(strTankaKanri)
                            blnData = True
                            ' The key splits back at vbCr into the padded L000 and A000;
                            ' TryParse reads "0000000000" as 0.
                            Dim arrKeys() As String = strTankaKanri.Split(vbCr)
                            Integer.TryParse(arrKeys(0), intWorkL000)
                            strWorkA000 = arrKeys(1)
                            ' The data is loaded for every covering period whose key is indexed.
                            ' With overlapping periods, several tables are therefore loaded,
                            ' although only the last is reported.
                            If Not Get_Tankahyou_Data_Hyoujyun(intWorkL000, strWorkA000) Then
                                Return False
                            End If
                        End If

                    End If
                Next

            End If
            ' 二次単価表がある時
            If Not String.IsNullOrEmpty(strTankaKanri) Then
                ' Runs only after a standard period matched. The user set is checked for a row
                ' with the same L000 and A000; an indexed one is taken directly as
                ' intData_User_Index, and FukuSuu stays 1.
                If _dicIndex_T254_L000_A000.ContainsKey(strTankaKanri) Then
                    intData_User_Index = _dicIndex_T254_L000_A000(strTankaKanri)
                Else
                    ' Otherwise the user row with the same L000 and A000 is fetched from the
                    ' database.
                    Dim arrKeys() As String = strTankaKanri.Split(vbCr)
                    Integer.TryParse(arrKeys(0), intWorkL000)
                    strWorkA000 = arrKeys(1)
                    ' This is the count before the fill. If the fill adds exactly one row, that
                    ' row sits at this position; for example, 12 rows before and 13 after put the
                    ' new row at position 12.
                    intT254RowCount = _dsUser.T254.Count
                    If _dmUser.T254_FillBy_L000_A000(_dsUser, intWorkL000, strWorkA000, False) Then
                        '単価表の歩掛けがブレークされ表示されている単価表
                        If intT254RowCount = _dsUser.T254.Count - 1 Then
                            ' The new row's A004 names its group. All user rows of that group
                            ' under the same L000 are fetched next and indexed together.
                            strA000_Standard_User = _dsUser.T254.Item(intT254RowCount).A004_単価表標準ID
                            If _dmUser.T254_FillBy_L000_A004(_dsUser, intWorkL000, strA000_Standard_User, False) Then
                                Dim dic_A000_ As New Dictionary(Of String, String)

                                ' The loop starts at the index's Count, so every row not yet
                                ' indexed is added, including the row fetched just above.
                                ' intData_User_Index takes the position of the row whose key
                                ' equals the standard key.
                                For intIndex As Integer = _dicIndex_T254_L000_A000.Count To _dsUser.T254.Count - 1
                                    Dim intRowL000_ As Integer = _dsUser.T254.Item(intIndex).L000_設計書No
                                    ' Built exactly like the keys in Get_Tankahyou_Meisyou_User,
                                    ' so both paths give identical index keys for the same row.
                                    strExistKanriID = intRowL000_.ToString(New String("0", 10)) + vbCr + _dsUser.T254.Item(intIndex).A000_単価表カウントID
                                    _dicIndex_T254_L000_A000.Add(strExistKanriID, intIndex)
                                    dtmStartDay = _dsUser.T254.Item(intIndex).D000_運用開始年月
                                    dtmEndDay = _dsUser.T254.Item(intIndex).D001_有効終了年月
                                    dic_A000_.Add(dtmStartDay.ToString("yyyy/MM/dd") + vbCr + dtmEndDay.ToString("yyyy/MM/dd"), strExistKanriID)

                                    If strExistKanriID = intWorkL000.ToString(New String("0", 10)) + vbCr + strWorkA000 Then
                                        intData_User_Index = intIndex
                                    End If
                                Next intIndex
                                ' Add throws if a map for this A004 already exists; the
                                ' exception is logged and the method returns False.
                                _dicL000_A000_T254_A004_D000_D001.Add(strA000_Standard_User, dic_A000_)
                            End If
                        End If
                    End If
                End If

            End If

            ' ユーザー使用
            intWorkL000 = 0

            ' This second pass over the user tables for A001 is independent of the standard
            ' pass. strTankaKanri is cleared before it, so the block after it sees only a user
            ' hit.
            If Not _dicL000_A000_T254_A004_D000_D001.ContainsKey(strA001) Then
                ' The user tables for A001 are likewise fetched under L000 = 0.
                Get_Tankahyou_Meisyou_User(intWorkL000, strA001)
            End If

            strTankaKanri = ""
            If _dicL000_A000_T254_A004_D000_D001.ContainsKey(strA001) Then
                Dim dic_A000_ As Dictionary(Of String, String) = _dicL000_A000_T254_A004_D000_D001(strA001)
                Dim arrString() As String
                For Each strWork000 In dic_A000_.Keys
                    arrString = strWork000.Split(vbCr)
                    If Date.TryParse(arrString(0), dtmStartDay) AndAlso _
                        Date.TryParse(arrString(1), dtmEndDay) AndAlso _
                        (dtmStartDay <= dtmNendo And dtmEndDay >= dtmNendo) Then
                        ' Only a covering period whose key is indexed in T254 counts as a user
                        ' match below. A non-empty strTankaKanri alone still triggers the T154
                        ' step after the loop.
                        strTankaKanri = dic_A000_(strWork000)

                        ' 一次単価表がある時　有の時起動
                        If _dicIndex_T254_L000_A000.ContainsKey(strTankaKanri) Then
                            ' 2 replaces a 1 from the standard pass. intData_Hyoujyun_Index from
                            ' that pass is kept unless the step after the loop overwrites it.
                            intHyoujyun_User_FukuSuu = 2
                            intData_User_Index = _dicIndex_T254_L000_A000(strTankaKanri)
                            blnData = True
                            Dim arrKeys() As String = strTankaKanri.Split(vbCr)
                            Integer.TryParse(arrKeys(0), intWorkL000)
                            strWorkA000 = arrKeys(1)
                            ' Loads the user table's lines, properties, conditions and links. A
                            ' False here ends the whole lookup with False, even though blnData is
                            ' already True.
                            If Not Get_Tankahyou_Data_User(intWorkL000, strWorkA000) Then
                                Return False
                            End If
                        End If

                    End If
                Next

            End If
            If Not String.IsNullOrEmpty(strTankaKanri) Then
                Dim arrKeys() As String = strTankaKanri.Split(vbCr)
                Integer.TryParse(arrKeys(0), intWorkL000)
                strWorkA000 = arrKeys(1)
                ' A second character of "0" in A000 marks a table of the standard set, so the
                ' matching T154 row is found or loaded. An A000 shorter than two characters
                ' makes Substring throw, and the method returns False.
                If strWorkA000.Substring(1, 1) = "0" Then
                    ' The same key in the T154 index means the standard table with identical L000
                    ' and A000.
                    If _dicIndex_T154_L000_A000.ContainsKey(strTankaKanri) Then
                        intData_Hyoujyun_Index = _dicIndex_T154_L000_A000(strTankaKanri)
                    Else
                        ' intT254RowCount is reused here for the T154 count before the single-row
                        ' fill, with the same one-new-row test as in the user step.
                        intT254RowCount = _dsHyoujyun.T154.Count
                        If _dmHyoujyun.T154_FillBy_L000_A000(_dsHyoujyun, intWorkL000, strWorkA000, False) Then
                            '単価表の歩掛けがブレークされ表示されている単価表
                            If intT254RowCount = _dsHyoujyun.T154.Count - 1 Then
                                strA000_Standard_User = _dsHyoujyun.T154.Item(intT254RowCount).A004_単価表標準ID
                                If _dmHyoujyun.T154_FillBy_L000_A004(_dsHyoujyun, intWorkL000, strA000_Standard_User, False) Then
                                    Dim dic_A000_ As New Dictionary(Of String, String)

                                    ' Indexes every T154 row not yet indexed, and records the
                                    ' position of the row matching the user key as
                                    ' intData_Hyoujyun_Index.
                                    For intIndex As Integer = _dicIndex_T154_L000_A000.Count To _dsHyoujyun.T154.Count - 1
                                        strExistKanriID = _dsHyoujyun.T154.Item(intIndex).L000_設計書No.ToString(New String("0", 10)) + vbCr + _dsHyoujyun.T154.Item(intIndex).A000_単価表カウントID
                                        _dicIndex_T154_L000_A000.Add(strExistKanriID, intIndex)
                                        dtmStartDay = _dsHyoujyun.T154.Item(intIndex).D000_運用開始年月
                                        dtmEndDay = _dsHyoujyun.T154.Item(intIndex).D001_有効終了年月
                                        dic_A000_.Add(dtmStartDay.ToString("yyyy/MM/dd") + vbCr + dtmEndDay.ToString("yyyy/MM/dd"), strExistKanriID)

                                        If strExistKanriID = intWorkL000.ToString(New String("0", 10)) + vbCr + strWorkA000 Then
                                            intData_Hyoujyun_Index = intIndex
                                        End If
                                    Next intIndex
                                    ' Stored under the fetched row's A004, so a later standard
                                    ' search for that value skips the loader.
                                    _dicL000_A000_T154_A004_D000_D001.Add(strA000_Standard_User, dic_A000_)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            Return True

        Catch ex As Exception

            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Loads every T154 row with A004 = strA001 for L000 = intL000 and indexes the rows by
    ''' padded L000 and A000. It also stores a validity-period map under strA001. Returns False
    ''' only on an exception.
    ''' </summary>
    Public Function Get_Tankahyou_Meisyou_Hyoujyun(ByVal intL000 As Integer, ByVal strA001 As String) As Boolean
        Try
            Dim dtmStartDay, dtmEndDay As Date
            Dim strTankaKanri As String = ""

            ' When the fill returns False, nothing is indexed, no map is stored and True is still
            ' returned, so the next search for the same A001 queries the database again.
            If _dmHyoujyun.T154_FillBy_L000_A004(_dsHyoujyun, intL000, strA001, False) Then
                Dim dic_A000_ As New Dictionary(Of String, String)

                ' Like the other loaders, this relies on the index Count equalling the number of
                ' T154 rows already indexed. The new rows from the fill are the positions from
                ' there to the end.
                For intIndex As Integer = _dicIndex_T154_L000_A000.Count To _dsHyoujyun.T154.Count - 1
                    ' Example: L000 0 and A000 "K0012" give "0000000000", vbCr, "K0012".
                    ' Get_Tankahyou_Meisyou splits this text back into its two parts.
                    strTankaKanri = _dsHyoujyun.T154.Item(intIndex).L000_設計書No.ToString(New String("0", 10)) + vbCr + _dsHyoujyun.T154.Item(intIndex).A000_単価表カウントID
                    _dicIndex_T154_L000_A000.Add(strTankaKanri, intIndex)
                    dtmStartDay = _dsHyoujyun.T154.Item(intIndex).D000_運用開始年月
                    dtmEndDay = _dsHyoujyun.T154.Item(intIndex).D001_有効終了年月
                    ' Two rows of one A004 with the same start and end make this Add throw.
                    ' The rows up to that one stay indexed, no map is stored, and False is
                    ' returned. Get_Tankahyou_Meisyou ignores that result.
                    dic_A000_.Add(dtmStartDay.ToString("yyyy/MM/dd") + vbCr + dtmEndDay.ToString("yyyy/MM/dd"), strTankaKanri)
                Next intIndex
                ' The map is stored even when the fill succeeds without adding rows. Later
                ' calls for the same A001 then find an empty map and do not query again.
                _dicL000_A000_T154_A004_D000_D001.Add(strA001, dic_A000_)
            End If

            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try
    End Function
    ''' <summary>
    ''' The same as Get_Tankahyou_Meisyou_Hyoujyun, run over T254 and the user maps.
    ''' </summary>
    Public Function Get_Tankahyou_Meisyou_User(ByVal intL000 As Integer, ByVal strA001 As String) As Boolean
        Try
            Dim dtmStartDay, dtmEndDay As Date
            Dim strTankaKanri As String = ""

            ' The flow matches the standard loader: a False fill leaves the maps unchanged and
            ' True is returned.
            If _dmUser.T254_FillBy_L000_A004(_dsUser, intL000, strA001, False) Then
                Dim dic_A000_ As New Dictionary(Of String, String)

                For intIndex As Integer = _dicIndex_T254_L000_A000.Count To _dsUser.T254.Count - 1
                    strTankaKanri = _dsUser.T254.Item(intIndex).L000_設計書No.ToString(New String("0", 10)) + vbCr + _dsUser.T254.Item(intIndex).A000_単価表カウントID
                    _dicIndex_T254_L000_A000.Add(strTankaKanri, intIndex)
                    dtmStartDay = _dsUser.T254.Item(intIndex).D000_運用開始年月
                    dtmEndDay = _dsUser.T254.Item(intIndex).D001_有効終了年月
                    dic_A000_.Add(dtmStartDay.ToString("yyyy/MM/dd") + vbCr + dtmEndDay.ToString("yyyy/MM/dd"), strTankaKanri)
                Next intIndex
                ' Callers in this class reach this loader only when no map exists for A001, which
                ' keeps this Add from meeting an existing key.
                _dicL000_A000_T254_A004_D000_D001.Add(strA001, dic_A000_)
            End If

            Return True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Copies the name fields from a standard table row into a T040 row and marks the row as a
    ''' standard "B" row. A null source column leaves the target column as it was.
    ''' </summary>
    Public Function Set_Tankahyou_Meisyou_Hyoujyun(ByRef recT040 As DataSet_Sekkeisyo.T040Row, recT154 As DataSet_Hyoujyun.T154Row) As Boolean
        Try
            ' PrmSet takes the text built so far and one entry and returns the combined text,
            ' which ends up in M032.
            Dim _DalviLin As New FenleTra.Common.ObraNex.DalviLin
            ' A fresh T040DataTable serves only to read column names; no row is ever added to it.
            Dim recT040_Prm_ As New DataSet_Sekkeisyo.T040DataTable
            ' strPrm_ starts as Nothing, so the first PrmSet call receives Nothing as the text
            ' built so far.
            Dim strPrm_ As String

            ' A003 and A007 get "0" here and "Z" in Set_Tankahyou_Meisyou_User, so these two
            ' columns show which set supplied the name.
            recT040.A003_ユーザー_標準ユーザー = "0"

            If Not recT154.IsA004_単価表標準IDNull Then
                ' T040's A004 receives the table's A004, the same value that the period maps are
                ' grouped under.
                recT040.A004_ユーザーID = recT154.A004_単価表標準ID
            End If

            ' This overwrites the A006 that AddNew_Tankahyou copied from its caller, so every
            ' header built from a found table ends up marked "B".
            recT040.A006_区分 = "B"
            recT040.A007_標準ユーザー = "0"

            If Not recT154.IsA010_カナ名Null Then
                ' Kana name, remarks, unit, keyword and update date go straight to their T040
                ' columns; only name and specification go through M032.
                recT040.A010_カナ名 = recT154.A010_カナ名
            End If
            If Not recT154.IsA011_名称Null Then
                ' Name and specification are not written to their own columns. PrmSet packs
                ' them into M032, each under the first four characters of the T040 column
                ' name, giving "A011=" and "A012=" followed by the value.
                strPrm_ = _DalviLin.PrmSet(strPrm_, recT040_Prm_.A011_名称Column.ColumnName.Substring(0, 4) + "=" + recT154.A011_名称)
            End If
            If Not recT154.IsA012_規格Null Then
                strPrm_ = _DalviLin.PrmSet(strPrm_, recT040_Prm_.A012_規格Column.ColumnName.Substring(0, 4) + "=" + recT154.A012_規格)
            End If
            ' M032 is written on every call and replaces whatever it held, even when both A011 and
            ' A012 are null.
            recT040.M032_M_予備1 = strPrm_
            If Not recT154.IsA013_備考Null Then
                recT040.A013_備考 = recT154.A013_備考
            End If
            If Not recT154.IsA014_単位Null Then
                recT040.A014_単位 = recT154.A014_単位
            End If
            If Not recT154.IsA015_キーワードNull Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT154.A015_キーワード
            End If
            If Not recT154.IsD010_更新日Null Then
                recT040.D010_更新日 = recT154.D010_更新日
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The user version of Set_Tankahyou_Meisyou_Hyoujyun: the fields are copied from T254 and
    ''' the row is marked "Z".
    ''' </summary>
    Public Function Set_Tankahyou_Meisyou_User(ByRef recT040 As DataSet_Sekkeisyo.T040Row, recT254 As DataSet_User.T254Row) As Boolean
        Try

            ' The field mapping is the same as in the standard version, reading from the T254 row
            ' instead of T154.
            Dim _DalviLin As New FenleTra.Common.ObraNex.DalviLin
            Dim recT040_Prm_ As New DataSet_Sekkeisyo.T040DataTable
            Dim strPrm_ As String

            recT040.A003_ユーザー_標準ユーザー = "Z"

            If Not recT254.IsA004_単価表標準IDNull Then
                recT040.A004_ユーザーID = recT254.A004_単価表標準ID
            End If

            recT040.A006_区分 = "B"
            recT040.A007_標準ユーザー = "Z"

            If Not recT254.IsA010_カナ名Null Then
                recT040.A010_カナ名 = recT254.A010_カナ名
            End If
            If Not recT254.IsA011_名称Null Then
                strPrm_ = _DalviLin.PrmSet(strPrm_, recT040_Prm_.A011_名称Column.ColumnName.Substring(0, 4) + "=" + recT254.A011_名称)
            End If
            If Not recT254.IsA012_規格Null Then
                strPrm_ = _DalviLin.PrmSet(strPrm_, recT040_Prm_.A012_規格Column.ColumnName.Substring(0, 4) + "=" + recT254.A012_規格)
            End If
            recT040.M032_M_予備1 = strPrm_
            If Not recT254.IsA013_備考Null Then
                recT040.A013_備考 = recT254.A013_備考
            End If
            If Not recT254.IsA014_単位Null Then
                recT040.A014_単位 = recT254.A014_単位
            End If
            If Not recT254.IsA015_キーワードNull Then
                recT040.A015_キーワード_経費明細_最低制限価格_調整変数 = recT254.A015_キーワード
            End If
            If Not recT254.IsD010_更新日Null Then
                recT040.D010_更新日 = recT254.D010_更新日
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Loads one standard table (its detail, property, condition and link rows) for L000 and
    ''' A000, and unpacks any packed rows. Returns False as soon as one step fails.
    ''' </summary>
    Public Function Get_Tankahyou_Data_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim intL003_ As Integer = 0    '固定数値 = 0
            ' Example: L000 0 and A000 "K0012" give "0000000000", vbCr, "K0012", vbCr,
            ' "0000000000", the key of the table's row with L003 = 0.
            Dim strIndex As String = intL000.ToString(New String("0", 10)) + vbCr + strA000 + vbCr + intL003_.ToString(New String("0", 10))
            ' The row with L003 = 0 in the T150 index is the only marker that the table is already
            ' loaded. Without it, the whole chain runs again, including the database fills.
            If Not _dicIndex_T150_L000_A000_L003.ContainsKey(strIndex) Then
                ' Each Get step must run before its Expand step, because the Expand step finds
                ' the packed row only through the index that the Get step filled. The first
                ' step that returns False stops the chain, and the steps already done stay
                ' done.
                If Get_Tankahyou_Meisai_Hyoujyun(intL000, strA000) Then
                    If Expand_Tankahyou_Meisai_Hyoujyun(intL000, strA000) Then
                        If Get_Tankahyou_Property_Hyoujyun(intL000, strA000) Then
                            If Expand_Tankahyou_Property_Hyoujyun(intL000, strA000) Then
                                '単価表のデータを取得
                                Dim intL003_Jyouken As Integer = -1
                                If Get_Tankahyou_Jyouken_Hyoujyun(intL000, strA000, intL003_Jyouken) Then
                                    If Expand_Tankahyou_Jyouken_Hyoujyun(intL000, strA000, intL003_Jyouken) Then
                                        If Get_Tankahyou_Tunagi_Hyoujyun(intL000, strA000) Then
                                            If Expand_Tankahyou_Tunagi_Hyoujyun(intL000, strA000) Then

                                            Else
                                                Return False
                                            End If
                                        Else
                                            Return False
                                        End If
                                    Else
                                        Return False
                                    End If
                                Else
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
            ' Also returned when the table was already loaded, without touching the database.
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills T150 with the lines of one table and adds each new row to two maps: the row-position
    ''' index keyed by L000, A000 and L003, and the per-table line map keyed by L000 and A000.
    ''' Returns False only on an exception.
    ''' </summary>
    Public Function Get_Tankahyou_Meisai_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String = ""

            ' When the fill returns False, both maps stay unchanged and True is still returned.
            If _dmHyoujyun.T150_FillBy_L000_A000(_dsHyoujyun, intL000, strA000, False) Then

                ' The index holds row positions in T150. The loop starts at the index's Count
                ' because every row already in the table is taken to be indexed already, and
                ' new rows from the fill come after them. If a fill appends a row whose key is
                ' already indexed, Add throws, and the Catch returns False.
                For intIndex_T150 As Integer = _dicIndex_T150_L000_A000_L003.Count To _dsHyoujyun.T150.Count - 1
                    With _dsHyoujyun.T150.Item(intIndex_T150)
                        ' Example: L000 0, A000 "K0012" and L003 3 give "0000000000", vbCr,
                        ' "K0012", vbCr, "0000000003".
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                    End With

                    ' 単価表カウントIDと単価表行からインデックスを取得するDictionary設定
                    _dicIndex_T150_L000_A000_L003.Add(strIndex, intIndex_T150)

                    Dim strIndex_L003 As String
                    With _dsHyoujyun.T150.Item(intIndex_T150)
                        ' The line map's outer key leaves out L003, so all lines of one table
                        ' share one SortedDictionary.
                        strIndex_L003 = .L000_設計書No.ToString(New String("0", 10))
                        strIndex_L003 = strIndex_L003 + vbCr + .A000_単価表カウントID
                    End With

                    ' 単価表カウントID単位で行を１件として参照する 行番号でアクセス
                    If _dicL003_T150_L000_A000.ContainsKey(strIndex_L003) Then
                        ' SortedDictionary is a reference type, so the Add already updates the
                        ' stored map; the assignment back stores the same object again.
                        Dim dicL003_ As SortedDictionary(Of String, Integer) = _dicL003_T150_L000_A000(strIndex_L003)

                        ' A duplicate line number within one table makes this Add throw. The
                        ' row-position index then already holds that row's entry, and the Catch
                        ' returns False.
                        dicL003_.Add(_dsHyoujyun.T150.Item(intIndex_T150).L003_単価表行.ToString(New String("0", 10)), intIndex_T150)
                        _dicL003_T150_L000_A000(strIndex_L003) = dicL003_
                    Else
                        Dim dicL003_ As New SortedDictionary(Of String, Integer)

                        dicL003_.Add(_dsHyoujyun.T150.Item(intIndex_T150).L003_単価表行.ToString(New String("0", 10)), intIndex_T150)

                        _dicL003_T150_L000_A000.Add(strIndex_L003, dicL003_)
                    End If
                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Turns the packed detail row (line -1) of one standard table into one T150 row per line,
    ''' passes the change to T150_Update and adds the new rows to both T150 maps. Returns True
    ''' also when there is nothing to unpack.
    ''' </summary>
    Public Function Expand_Tankahyou_Meisai_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T150 As Integer

            Dim intL003_ As Integer = -1    '明細部を展開
            ' With the format "0000000000", -1 is written as "-0000000001", so this key matches
            ' the packed row that the Get step indexed.
            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + intL003_.ToString(New String("0", 10))
            ' The packed detail text is stored on line -1 of the table. The table is unpacked
            ' only when that row exists and its M010 is not null; otherwise nothing changes
            ' and True is returned.
            If _dicIndex_T150_L000_A000_L003.ContainsKey(strIndex) Then
                intRemaneInudex_T150 = _dicIndex_T150_L000_A000_L003(strIndex)

                ' A packed row whose M010 is null stays in T150 and in both maps, and nothing is
                ' unpacked.
                If Not _dsHyoujyun.T150.Item(intRemaneInudex_T150).IsM010_名称計算式Null Then
                    Dim strMeisai As String = _dsHyoujyun.T150.Item(intRemaneInudex_T150).M010_名称計算式
                    ' Order matters here. The packed row and its index key go before new rows
                    ' are added. The per-table line map is also dropped, so the loop after
                    ' T150_Update rebuilds it from the unpacked lines, without the packed
                    ' line's entry.
                    _dsHyoujyun.T150.Item(intRemaneInudex_T150).Delete()
                    _dicIndex_T150_L000_A000_L003.Remove(strIndex)
                    strIndex = intL000.ToString(New String("0", 10))
                    strIndex = strIndex + vbCr + strA000
                    If _dicL003_T150_L000_A000.ContainsKey(strIndex) Then
                        _dicL003_T150_L000_A000.Remove(strIndex)
                    End If

                    ' Fields are separated by Chr(8). Numeric fields go through TryParse,
                    ' which leaves 0 when the text is empty or not a number, so a blank
                    ' quantity or flag becomes 0 instead of raising an error.
                    Dim arrString() As String = strMeisai.Split(Chr(8))
                    Dim recT150 As DataSet_Hyoujyun.T150Row
                    Dim dec_Prop_C010, dec_Prop_C020 As Decimal
                    Dim shoPrp_I010, shoPrp_I011, shoPrp_I020, shoPrp_I030, shoPrp_I033, shoPrp_I034, shoPrp_I035 As Short
                    ' The packed text holds 31 fields per line, and the bound of Count - 2
                    ' allows for one trailing separator. With two lines and a trailing Chr(8),
                    ' Split gives 63 items. The loop then runs to 61 and starts records at 0
                    ' and 31. A trailing partial line makes an index run past the array. That
                    ' exception is caught below and False is returned, but the packed row has
                    ' already been deleted by then.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 31
                        ' Each pass builds one detached row and appends it with AddT150Row, so the
                        ' unpacked lines take positions after all existing T150 rows.
                        recT150 = _dsHyoujyun.T150.NewT150Row

                        '
                        recT150.L000_設計書No = intL000
                        recT150.A000_単価表カウントID = strA000
                        ' intL003_ held -1 for the lookup key above; from here on it receives
                        ' each unpacked line's number.
                        Integer.TryParse(arrString(0 + intIndex), intL003_)
                        recT150.L003_単価表行 = intL003_

                        ' Text fields are copied as split, so an empty field becomes an empty
                        ' string, not a null column.
                        recT150.A001_単価表明細ID = arrString(1 + intIndex)
                        recT150.A005_単価表共通ID = arrString(2 + intIndex)
                        recT150.A006_区分 = arrString(3 + intIndex)
                        recT150.A007_標準ユーザー = arrString(4 + intIndex)
                        recT150.A008_Type = arrString(5 + intIndex)
                        recT150.A013_備考 = arrString(6 + intIndex)
                        recT150.A020_社内備考 = arrString(7 + intIndex)
                        recT150.A030_J_管理費区分 = arrString(8 + intIndex)
                        recT150.A031_J_判別方法 = arrString(9 + intIndex)
                        ' Decimal.TryParse uses the current culture, so the decimal separator in
                        ' the packed quantity and coefficient must match it; otherwise the value
                        ' becomes 0.
                        Decimal.TryParse(arrString(10 + intIndex), dec_Prop_C010)
                        recT150.C010_数量 = dec_Prop_C010
                        Decimal.TryParse(arrString(11 + intIndex), dec_Prop_C020)
                        recT150.C020_係数 = dec_Prop_C020
                        ' The flags parse as Short, so text outside the Short range also fails
                        ' TryParse and gives 0; for example "40000" is stored as 0.
                        Short.TryParse(arrString(12 + intIndex), shoPrp_I010)
                        recT150.I010_被系 = shoPrp_I010
                        Short.TryParse(arrString(13 + intIndex), shoPrp_I011)
                        recT150.I011_集計 = shoPrp_I011
                        Short.TryParse(arrString(14 + intIndex), shoPrp_I020)
                        recT150.I020_プロパティー表示 = shoPrp_I020
                        Short.TryParse(arrString(15 + intIndex), shoPrp_I030)
                        recT150.I030_諸雑費計上_する_しない = shoPrp_I030
                        Short.TryParse(arrString(16 + intIndex), shoPrp_I033)
                        recT150.I033_共通仮設費_明細の設定_対象にする_対象にしない = shoPrp_I033
                        Short.TryParse(arrString(17 + intIndex), shoPrp_I034)
                        recT150.I034_現場管理費_明細の設定_対象にする_対象にしない = shoPrp_I034
                        Short.TryParse(arrString(18 + intIndex), shoPrp_I035)
                        recT150.I035_一般管理費_明細の設定_対象にする_対象にしない = shoPrp_I035

                        recT150.A040_明細ユーザー集計区分 = arrString(19 + intIndex)

                        ' Field 20 goes to M010, the same column that held the packed text in the
                        ' deleted row. Each unpacked row keeps its own line number from field 0.
                        recT150.M010_名称計算式 = arrString(20 + intIndex)
                        recT150.M011_規格計算式 = arrString(21 + intIndex)
                        recT150.M012_数量計算式 = arrString(22 + intIndex)
                        recT150.M013_単位計算式 = arrString(23 + intIndex)
                        recT150.M014_単価計算式 = arrString(24 + intIndex)
                        recT150.M015_係数計算式 = arrString(25 + intIndex)

                        recT150.M020_出現条件 = arrString(26 + intIndex)
                        recT150.M021_日当施工数量 = arrString(27 + intIndex)
                        recT150.M022_数量出力計算式 = arrString(28 + intIndex)
                        recT150.M023_数量計算式端数処理 = arrString(29 + intIndex)

                        'T150Row において、M900には M_予備1のみセット（ 端数処理についてはここで行っている。）
                        recT150.M900_M_予備1 = arrString(30 + intIndex)
                        _dsHyoujyun.T150.AddT150Row(recT150)
                    Next

                    ' If T150_Update returns False, the unpacked rows stay in T150 but are not
                    ' indexed, and the method returns False.
                    If _dmHyoujyun.T150_Update(_dsHyoujyun) Then
                        ' Indexing follows the same key rules as Get_Tankahyou_Meisai_Hyoujyun, so
                        ' later lookups find unpacked lines exactly like fetched ones.
                        For intIndex_T150 As Integer = _dicIndex_T150_L000_A000_L003.Count To _dsHyoujyun.T150.Count - 1
                            With _dsHyoujyun.T150.Item(intIndex_T150)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                            End With

                            ' 単価表カウントIDと単価表行からインデックスを取得するDictionary設定
                            _dicIndex_T150_L000_A000_L003.Add(strIndex, intIndex_T150)

                            Dim strIndex_L003 As String
                            With _dsHyoujyun.T150.Item(intIndex_T150)
                                strIndex_L003 = .L000_設計書No.ToString(New String("0", 10))
                                strIndex_L003 = strIndex_L003 + vbCr + .A000_単価表カウントID
                            End With

                            ' 単価表カウントID単位で行を１件として参照する 行番号でアクセス
                            If _dicL003_T150_L000_A000.ContainsKey(strIndex_L003) Then
                                Dim dicL003_ As SortedDictionary(Of String, Integer) = _dicL003_T150_L000_A000(strIndex_L003)

                                dicL003_.Add(_dsHyoujyun.T150.Item(intIndex_T150).L003_単価表行.ToString(New String("0", 10)), intIndex_T150)
                                _dicL003_T150_L000_A000(strIndex_L003) = dicL003_
                            Else
                                Dim dicL003_ As New SortedDictionary(Of String, Integer)

                                dicL003_.Add(_dsHyoujyun.T150.Item(intIndex_T150).L003_単価表行.ToString(New String("0", 10)), intIndex_T150)

                                _dicL003_T150_L000_A000.Add(strIndex_L003, dicL003_)
                            End If
                        Next

                    Else
                        Return False
                    End If
                End If

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills T151 for one table and indexes the new rows by L000, A000, L003, I000, I001 and
    ''' L004.
    ''' </summary>
    Public Function Get_Tankahyou_Property_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String = ""

            ' A False fill leaves the T151 index unchanged and still returns True.
            If _dmHyoujyun.T151_FillBy_L000_A000(_dsHyoujyun, intL000, strA000, False) Then

                For intIndex_T151 As Integer = _dicIndex_T151_L000_A000_L003_I000_I001_L004.Count To _dsHyoujyun.T151.Count - 1
                    With _dsHyoujyun.T151.Item(intIndex_T151)
                        ' Example: L000 0, A000 "K0012", L003 2, I000 3, I001 1 and L004 4 give
                        ' "0000000000", "K0012", "0000000002", "00003", "00001" and "0000000004",
                        ' joined by vbCr.
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                        ' I000 and I001 are padded to five digits and L003 and L004 to ten.
                        ' The Expand step builds keys of the same shape, so the paddings must
                        ' change together in both places.
                        strIndex = strIndex + vbCr + .I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報.ToString(New String("0", 5))
                        strIndex = strIndex + vbCr + .I001_インデックス.ToString(New String("0", 5))
                        strIndex = strIndex + vbCr + .L004_区分行.ToString(New String("0", 10))
                    End With

                    ' 単価表カウントID、単価表行、区分、インデックスと区分行の組み合わせとDictionaryデータの設定
                    _dicIndex_T151_L000_A000_L003_I000_I001_L004.Add(strIndex, intIndex_T151)
                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Unpacks the packed property row of one table into separate T151 rows, passes them to
    ''' T151_Update and indexes them.
    ''' </summary>
    Public Function Expand_Tankahyou_Property_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T151 As Integer

            ' These four first form the lookup key of the packed row and are then reused as parse
            ' targets for each unpacked line.
            Dim intL003_ As Integer = -1    '明細部を展開
            Dim shoLL012_ As Short = 0    '明細部を展開
            Dim shoLL016_ As Short = 0    '明細部を展開
            Dim intL004_ As Integer = 0    '明細部を展開
            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + intL003_.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + shoLL012_.ToString(New String("0", 5))
            strIndex = strIndex + vbCr + shoLL016_.ToString(New String("0", 5))
            strIndex = strIndex + vbCr + intL004_.ToString(New String("0", 10))
            ' Packed properties sit on line -1 with I000, I001 and L004 all 0. The key
            ' therefore ends in "-0000000001", "00000", "00000" and "0000000000", joined by
            ' vbCr.
            If _dicIndex_T151_L000_A000_L003_I000_I001_L004.ContainsKey(strIndex) Then
                intRemaneInudex_T151 = _dicIndex_T151_L000_A000_L003_I000_I001_L004(strIndex)

                ' A packed row with a null M010 stays in T151 and in the index, and nothing is
                ' unpacked.
                If Not _dsHyoujyun.T151.Item(intRemaneInudex_T151).IsM010_データ4Null Then
                    Dim strMeisai As String = _dsHyoujyun.T151.Item(intRemaneInudex_T151).M010_データ4
                    ' The packed row is deleted and its key removed before any new row is added,
                    ' so an unpacked line can later take an index entry without meeting the old
                    ' key.
                    _dsHyoujyun.T151.Item(intRemaneInudex_T151).Delete()
                    _dicIndex_T151_L000_A000_L003_I000_I001_L004.Remove(strIndex)
                    Dim arrString() As String = strMeisai.Split(Chr(8))
                    Dim recT151 As DataSet_Hyoujyun.T151Row
                    ' 12 fields per property line, with the same trailing-separator bound as
                    ' the detail unpack.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 12
                        ' Field order per line: 0 L003, 1 I000, 2 I001, 3 L004, 4 to 6 the three
                        ' keys, 7 to 9 the three data texts, 10 M010 and 11 M900.
                        recT151 = _dsHyoujyun.T151.NewT151Row

                        '
                        recT151.L000_設計書No = intL000
                        recT151.A000_単価表カウントID = strA000

                        ' An Integer or Short field that fails to parse is stored as 0, because
                        ' TryParse sets its output to 0 on failure.
                        Integer.TryParse(arrString(0 + intIndex), intL003_)
                        recT151.L003_単価表行 = intL003_

                        Short.TryParse(arrString(1 + intIndex), shoLL012_)
                        recT151.I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報 = shoLL012_

                        Short.TryParse(arrString(2 + intIndex), shoLL016_)
                        recT151.I001_インデックス = shoLL016_
                        Integer.TryParse(arrString(3 + intIndex), intL004_)
                        recT151.L004_区分行 = intL004_
                        recT151.A001_Key1 = arrString(4 + intIndex)
                        recT151.A002_Key2 = arrString(5 + intIndex)
                        recT151.A003_Key3 = arrString(6 + intIndex)
                        recT151.A011_データ1 = arrString(7 + intIndex)
                        recT151.A012_データ2 = arrString(8 + intIndex)
                        recT151.A013_データ3 = arrString(9 + intIndex)
                        recT151.M010_データ4 = arrString(10 + intIndex)
                        recT151.M900_M_予備1 = arrString(11 + intIndex)

                        _dsHyoujyun.T151.AddT151Row(recT151)
                    Next

                    ' If T151_Update returns False, the new rows stay unindexed and the method
                    ' still returns True.
                    If _dmHyoujyun.T151_Update(_dsHyoujyun) Then
                        For intIndex_T151 As Integer = _dicIndex_T151_L000_A000_L003_I000_I001_L004.Count To _dsHyoujyun.T151.Count - 1
                            With _dsHyoujyun.T151.Item(intIndex_T151)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報.ToString(New String("0", 5))
                                strIndex = strIndex + vbCr + .I001_インデックス.ToString(New String("0", 5))
                                strIndex = strIndex + vbCr + .L004_区分行.ToString(New String("0", 10))
                            End With

                            ' 単価表カウントID、単価表行、区分、インデックスと区分行の組み合わせとDictionaryデータの設定
                            _dicIndex_T151_L000_A000_L003_I000_I001_L004.Add(strIndex, intIndex_T151)
                        Next

                    End If
                End If

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills T152 for one table and indexes the new rows by L000, A000 and condition ID. It
    ''' reports through intL003 which condition row holds the packed conditions.
    ''' </summary>
    Public Function Get_Tankahyou_Jyouken_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String, ByRef intL003 As Integer) As Boolean
        Try
            Dim strIndex As String = ""

            ' A False fill indexes nothing, leaves intL003 as the caller passed it and returns
            ' True.
            If _dmHyoujyun.T152_FillBy_L000_A000(_dsHyoujyun, intL000, strA000, False) Then

                For intIndex_T152 As Integer = _dicIndex_T152_L000_A000_L003.Count To _dsHyoujyun.T152.Count - 1
                    With _dsHyoujyun.T152.Item(intIndex_T152)
                        ' Example: L000 0, A000 "K0012" and condition ID 7 give "0000000000",
                        ' vbCr, "K0012", vbCr, "0000000007".
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .L003_条件表カウントID.ToString(New String("0", 10))
                    End With

                    ' 単価表カウントIDと単価表行からインデックスを取得するDictionary設定
                    _dicIndex_T152_L000_A000_L003.Add(strIndex, intIndex_T152)

                    With _dsHyoujyun.T152.Item(intIndex_T152)
                        ' A row qualifies only when I011 is 0 and both L010 and L011 are -1. A
                        ' null in any of the three rules the row out, and AndAlso keeps the typed
                        ' getter of a null column from being read.
                        If Not .IsI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Null AndAlso CInt(.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置) = 0 Then
                            If Not .IsL010_セル_Col_XNull AndAlso .L010_セル_Col_X = -1 Then
                                If Not .IsL011_セル_Row_YNull AndAlso .L011_セル_Row_Y = -1 Then
                                    ' intL003 ends as the condition ID of the last qualifying
                                    ' row in fill order, the one whose cell column and row are
                                    ' both -1. Earlier matches are overwritten.
                                    intL003 = .L003_条件表カウントID
                                End If
                            End If
                        End If
                    End With

                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Unpacks the packed condition row into T152 rows. intL003 is ByVal, so reusing it for
    ''' parsing does not reach the caller.
    ''' </summary>
    Public Function Expand_Tankahyou_Jyouken_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String, ByVal intL003 As Integer) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T152 As Integer

            ' intL003 is the ID reported by the Get step, or -1 when no row qualified; with -1 the
            ' key ends in "-0000000001".
            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + intL003.ToString(New String("0", 10))
            If _dicIndex_T152_L000_A000_L003.ContainsKey(strIndex) Then
                intRemaneInudex_T152 = _dicIndex_T152_L000_A000_L003(strIndex)

                ' A null M010 leaves the condition row and its index key in place.
                If Not _dsHyoujyun.T152.Item(intRemaneInudex_T152).IsM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Null Then
                    Dim strJyouken As String = _dsHyoujyun.T152.Item(intRemaneInudex_T152).M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置
                    _dsHyoujyun.T152.Item(intRemaneInudex_T152).Delete()
                    _dicIndex_T152_L000_A000_L003.Remove(strIndex)

                    Dim arrString() As String = strJyouken.Split(Chr(8))
                    Dim recT152 As DataSet_Hyoujyun.T152Row
                    Dim shoTemp_i10 As Short
                    Dim shoTemp_i11 As Short
                    Dim shoTemp_I12 As Short
                    Dim shoTemp_I13 As Short
                    Dim intTemp_L10 As Integer
                    Dim intTemp_L11 As Integer
                    ' 15 fields per condition line, with the same trailing-separator bound as
                    ' the detail unpack.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 15
                        ' Field order per line: 0 condition ID, 1 I010, 2 I011, 3 I012, 4 I013, 5
                        ' L010, 6 L011, 7 M010, 8 M011, 9 M012, 10 A013, 11 A014, 12 A015, 13 M017
                        ' and 14 M900.
                        recT152 = _dsHyoujyun.T152.NewT152Row
                        recT152.L000_設計書No = intL000
                        recT152.A000_単価表カウントID = strA000
                        ' intL003 is reused as the parse target, so from the first line on it no
                        ' longer holds the packed row's ID; the key removal above has already used
                        ' that ID.
                        Integer.TryParse(arrString(0 + intIndex), intL003)
                        recT152.L003_条件表カウントID = intL003
                        ' Numeric fields that fail TryParse become 0, so an empty cell column or
                        ' row is stored as 0, not -1.
                        Short.TryParse(arrString(1 + intIndex), shoTemp_i10)
                        recT152.I010_PlusシートNo = shoTemp_i10
                        Short.TryParse(arrString(2 + intIndex), shoTemp_i11)
                        recT152.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = shoTemp_i11
                        Short.TryParse(arrString(3 + intIndex), shoTemp_I12)
                        recT152.I012_表示 = shoTemp_I12
                        Short.TryParse(arrString(4 + intIndex), shoTemp_I13)
                        recT152.I013_表示位置 = shoTemp_I13
                        Integer.TryParse(arrString(5 + intIndex), intTemp_L10)
                        recT152.L010_セル_Col_X = intTemp_L10
                        Integer.TryParse(arrString(6 + intIndex), intTemp_L11)
                        recT152.L011_セル_Row_Y = intTemp_L11
                        recT152.M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = arrString(7 + intIndex)
                        recT152.M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 = arrString(8 + intIndex)
                        recT152.M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 = arrString(9 + intIndex)
                        recT152.A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style = arrString(10 + intIndex)
                        recT152.A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type = arrString(11 + intIndex)
                        recT152.A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color = arrString(12 + intIndex)
                        recT152.M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 = arrString(13 + intIndex)

                        'T152Row において、M900には M_予備1のみセット
                        recT152.M900_M_予備1 = arrString(14 + intIndex)
                        _dsHyoujyun.T152.AddT152Row(recT152)
                    Next

                    ' A False from T152_Update skips the indexing and the method still returns
                    ' True.
                    If _dmHyoujyun.T152_Update(_dsHyoujyun) Then
                        For intIndex_T152 As Integer = _dicIndex_T152_L000_A000_L003.Count To _dsHyoujyun.T152.Count - 1
                            With _dsHyoujyun.T152.Item(intIndex_T152)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .L003_条件表カウントID.ToString(New String("0", 10))
                            End With

                            _dicIndex_T152_L000_A000_L003.Add(strIndex, intIndex_T152)
                        Next
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills T153 for one table and indexes the new rows by L000, A000, I000, L010, L003 and
    ''' L011; I000 is padded to five digits and the IDs to ten.
    ''' </summary>
    Public Function Get_Tankahyou_Tunagi_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String = ""

            ' A False fill indexes nothing and still returns True.
            If _dmHyoujyun.T153_FillBy_L000_A000(_dsHyoujyun, intL000, strA000, False) Then

                For intIndex_T153 As Integer = _dicIndex_T153_L000_A000_I000_L010_L003_L011.Count To _dsHyoujyun.T153.Count - 1
                    With _dsHyoujyun.T153.Item(intIndex_T153)
                        ' Example: L000 0, A000 "K0012", I000 2, L010 5, L003 1 and L011 6 give
                        ' "0000000000", "K0012", "00002", "0000000005", "0000000001" and
                        ' "0000000006", joined by vbCr.
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位.ToString(New String("0", 5))
                        strIndex = strIndex + vbCr + .L010_親ID.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .L003_行.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .L011_子ID.ToString(New String("0", 10))
                    End With

                    _dicIndex_T153_L000_A000_I000_L010_L003_L011.Add(strIndex, intIndex_T153)
                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Unpacks the packed link row of one table into T153 rows, passes them to T153_Update and
    ''' indexes them.
    ''' </summary>
    Public Function Expand_Tankahyou_Tunagi_Hyoujyun(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T153 As Integer

            ' All four start at 0 to build the key of the packed link row and are then reused as
            ' parse targets.
            Dim shoI000_ As Short = 0
            Dim intL010_ As Integer = 0
            Dim intL003_ As Integer = 0
            Dim intL011_ As Integer = 0
            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + shoI000_.ToString(New String("0", 5))
            strIndex = strIndex + vbCr + intL010_.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + intL003_.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + intL011_.ToString(New String("0", 10))
            ' The packed link row is the one whose I000, L010, L003 and L011 are all 0.
            If _dicIndex_T153_L000_A000_I000_L010_L003_L011.ContainsKey(strIndex) Then
                intRemaneInudex_T153 = _dicIndex_T153_L000_A000_I000_L010_L003_L011(strIndex)

                ' A null M010 leaves the link row and its index key untouched.
                If Not _dsHyoujyun.T153.Item(intRemaneInudex_T153).IsM010_ユーザー_一覧選択Null Then
                    Dim strMeisai As String = _dsHyoujyun.T153.Item(intRemaneInudex_T153).M010_ユーザー_一覧選択
                    _dsHyoujyun.T153.Item(intRemaneInudex_T153).Delete()
                    _dicIndex_T153_L000_A000_I000_L010_L003_L011.Remove(strIndex)
                    Dim arrString() As String = strMeisai.Split(Chr(8))
                    Dim recT153 As DataSet_Hyoujyun.T153Row
                    ' 6 fields per link line, with the same trailing-separator bound as the
                    ' detail unpack.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 6
                        ' Field order per line: 0 I000, 1 L010, 2 L003, 3 L011, 4 M010 and 5 M900.
                        ' With two lines and a trailing Chr(8), Split gives 13 items, and the loop
                        ' starts records at 0 and 6.
                        recT153 = _dsHyoujyun.T153.NewT153Row
                        recT153.L000_設計書No = intL000
                        recT153.A000_単価表カウントID = strA000
                        Short.TryParse(arrString(0 + intIndex), shoI000_)
                        recT153.I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位 = shoI000_
                        Integer.TryParse(arrString(1 + intIndex), intL010_)
                        recT153.L010_親ID = intL010_
                        Integer.TryParse(arrString(2 + intIndex), intL003_)
                        recT153.L003_行 = intL003_
                        Integer.TryParse(arrString(3 + intIndex), intL011_)
                        recT153.L011_子ID = intL011_

                        recT153.M010_ユーザー_一覧選択 = arrString(4 + intIndex)

                        recT153.M900_M_予備1 = arrString(5 + intIndex)
                        _dsHyoujyun.T153.AddT153Row(recT153)
                    Next
                    ' A False from T153_Update leaves the new rows unindexed and the method still
                    ' returns True.
                    If _dmHyoujyun.T153_Update(_dsHyoujyun) Then
                        For intIndex_T153 As Integer = _dicIndex_T153_L000_A000_I000_L010_L003_L011.Count To _dsHyoujyun.T153.Count - 1
                            With _dsHyoujyun.T153.Item(intIndex_T153)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位.ToString(New String("0", 5))
                                strIndex = strIndex + vbCr + .L010_親ID.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .L003_行.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .L011_子ID.ToString(New String("0", 10))
                            End With

                            _dicIndex_T153_L000_A000_I000_L010_L003_L011.Add(strIndex, intIndex_T153)
                        Next


                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The same chain as Get_Tankahyou_Data_Hyoujyun, run over the user tables T250 to T253.
    ''' </summary>
    Public Function Get_Tankahyou_Data_User(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            ' The user chain is skipped when the row with L003 = 0 of this table is already in the
            ' T250 index, the same loaded marker that the standard chain uses.
            Dim intL003_ As Integer = 0  '明細部に限って
            Dim strIndex As String = intL000.ToString(New String("0", 10)) + vbCr + strA000 + vbCr + intL003_.ToString(New String("0", 10))
            If Not _dicIndex_T250_L000_A000_L003.ContainsKey(strIndex) Then
                If Get_Tankahyou_Meisai_User(intL000, strA000) Then
                    If Expand_Tankahyou_Meisai_User(intL000, strA000) Then
                        If Get_Tankahyou_Property_User(intL000, strA000) Then
                            If Expand_Tankahyou_Property_User(intL000, strA000) Then
                                '単価表のデータを取得
                                Dim intL003_Jyouken As Integer = -1
                                If Get_Tankahyou_Jyouken_User(intL000, strA000, intL003_Jyouken) Then
                                    If Expand_Tankahyou_Jyouken_User(intL000, strA000, intL003_Jyouken) Then
                                        If Get_Tankahyou_Tunagi_User(intL000, strA000) Then
                                            If Expand_Tankahyou_Tunagi_User(intL000, strA000) Then

                                            Else
                                                Return False
                                            End If
                                        Else
                                            Return False
                                        End If
                                    Else
                                        Return False
                                    End If
                                Else
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The same as Get_Tankahyou_Meisai_Hyoujyun, run over T250 and the user line map.
    ''' </summary>
    Public Function Get_Tankahyou_Meisai_User(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String = ""

            ' A False fill leaves both user maps unchanged and returns True.
            If _dmUser.T250_FillBy_L000_A000(_dsUser, intL000, strA000, False) Then

                For intIndex_T250 As Integer = _dicIndex_T250_L000_A000_L003.Count To _dsUser.T250.Count - 1
                    With _dsUser.T250.Item(intIndex_T250)
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                    End With

                    ' 単価表カウントIDと単価表行からインデックスを取得するDictionary設定
                    _dicIndex_T250_L000_A000_L003.Add(strIndex, intIndex_T250)

                    Dim strIndex_L003 As String
                    With _dsUser.T250.Item(intIndex_T250)
                        strIndex_L003 = .L000_設計書No.ToString(New String("0", 10))
                        strIndex_L003 = strIndex_L003 + vbCr + .A000_単価表カウントID
                    End With

                    ' 単価表カウントID単位で行を１件として参照する 行番号でアクセス
                    If _dicL003_T250_L000_A000.ContainsKey(strIndex_L003) Then
                        Dim dicL003_ As SortedDictionary(Of String, Integer) = _dicL003_T250_L000_A000(strIndex_L003)

                        dicL003_.Add(_dsUser.T250.Item(intIndex_T250).L003_単価表行.ToString(New String("0", 10)), intIndex_T250)
                        _dicL003_T250_L000_A000(strIndex_L003) = dicL003_
                    Else
                        Dim dicL003_ As New SortedDictionary(Of String, Integer)

                        dicL003_.Add(_dsUser.T250.Item(intIndex_T250).L003_単価表行.ToString(New String("0", 10)), intIndex_T250)

                        _dicL003_T250_L000_A000.Add(strIndex_L003, dicL003_)
                    End If
                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The same unpacking as Expand_Tankahyou_Meisai_Hyoujyun, run over T250.
    ''' </summary>
    Public Function Expand_Tankahyou_Meisai_User(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T250 As Integer

            Dim intL003_ As Integer = -1    '明細部を展開
            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + intL003_.ToString(New String("0", 10))
            ' The packed user detail row is found under L003 = -1, as in the standard table.
            If _dicIndex_T250_L000_A000_L003.ContainsKey(strIndex) Then
                intRemaneInudex_T250 = _dicIndex_T250_L000_A000_L003(strIndex)

                If Not _dsUser.T250.Item(intRemaneInudex_T250).IsM010_名称計算式Null Then
                    Dim strMeisai As String = _dsUser.T250.Item(intRemaneInudex_T250).M010_名称計算式
                    ' The packed row is deleted and its index key and the table's line map are
                    ' dropped before any new row is added, in the same order as the standard
                    ' unpack.
                    _dsUser.T250.Item(intRemaneInudex_T250).Delete()
                    _dicIndex_T250_L000_A000_L003.Remove(strIndex)
                    strIndex = intL000.ToString(New String("0", 10))
                    strIndex = strIndex + vbCr + strA000
                    If _dicL003_T250_L000_A000.ContainsKey(strIndex) Then
                        _dicL003_T250_L000_A000.Remove(strIndex)
                    End If

                    Dim arrString() As String = strMeisai.Split(Chr(8))
                    Dim recT250 As DataSet_User.T250Row
                    Dim dec_Prop_C010, dec_Prop_C020 As Decimal
                    Dim shoPrp_I010, shoPrp_I011, shoPrp_I020, shoPrp_I030, shoPrp_I033, shoPrp_I034, shoPrp_I035 As Short
                    ' 31 fields per line, with the same bound and the same partial-line
                    ' behaviour as the standard unpack.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 31
                        recT250 = _dsUser.T250.NewT250Row

                        '
                        recT250.L000_設計書No = intL000
                        recT250.A000_単価表カウントID = strA000
                        ' Field positions 0 to 30 match the standard unpack, so packed detail
                        ' texts of both sets share one layout.
                        Integer.TryParse(arrString(0 + intIndex), intL003_)
                        recT250.L003_単価表行 = intL003_

                        recT250.A001_単価表明細ID = arrString(1 + intIndex)
                        recT250.A005_単価表共通ID = arrString(2 + intIndex)
                        recT250.A006_区分 = arrString(3 + intIndex)
                        recT250.A007_標準ユーザー = arrString(4 + intIndex)
                        recT250.A008_Type = arrString(5 + intIndex)
                        recT250.A013_備考 = arrString(6 + intIndex)
                        recT250.A020_社内備考 = arrString(7 + intIndex)
                        recT250.A030_J_管理費区分 = arrString(8 + intIndex)
                        recT250.A031_J_判別方法 = arrString(9 + intIndex)
                        Decimal.TryParse(arrString(10 + intIndex), dec_Prop_C010)
                        recT250.C010_数量 = dec_Prop_C010
                        Decimal.TryParse(arrString(11 + intIndex), dec_Prop_C020)
                        recT250.C020_係数 = dec_Prop_C020
                        Short.TryParse(arrString(12 + intIndex), shoPrp_I010)
                        recT250.I010_被系 = shoPrp_I010
                        Short.TryParse(arrString(13 + intIndex), shoPrp_I011)
                        recT250.I011_集計 = shoPrp_I011
                        Short.TryParse(arrString(14 + intIndex), shoPrp_I020)
                        recT250.I020_プロパティー表示 = shoPrp_I020
                        Short.TryParse(arrString(15 + intIndex), shoPrp_I030)
                        recT250.I030_諸雑費計上_する_しない = shoPrp_I030
                        Short.TryParse(arrString(16 + intIndex), shoPrp_I033)
                        recT250.I033_共通仮設費_明細の設定_対象にする_対象にしない = shoPrp_I033
                        Short.TryParse(arrString(17 + intIndex), shoPrp_I034)
                        recT250.I034_現場管理費_明細の設定_対象にする_対象にしない = shoPrp_I034
                        Short.TryParse(arrString(18 + intIndex), shoPrp_I035)
                        recT250.I035_一般管理費_明細の設定_対象にする_対象にしない = shoPrp_I035

                        recT250.A040_明細ユーザー集計区分 = arrString(19 + intIndex)

                        recT250.M010_名称計算式 = arrString(20 + intIndex)
                        recT250.M011_規格計算式 = arrString(21 + intIndex)
                        recT250.M012_数量計算式 = arrString(22 + intIndex)
                        recT250.M013_単位計算式 = arrString(23 + intIndex)
                        recT250.M014_単価計算式 = arrString(24 + intIndex)
                        recT250.M015_係数計算式 = arrString(25 + intIndex)

                        recT250.M020_出現条件 = arrString(26 + intIndex)
                        recT250.M021_日当施工数量 = arrString(27 + intIndex)
                        recT250.M022_数量出力計算式 = arrString(28 + intIndex)
                        recT250.M023_数量計算式端数処理 = arrString(29 + intIndex)

                        'T250Row において、M900には M_予備1のみセット（ 端数処理についてはここで行っている。）
                        recT250.M900_M_予備1 = arrString(30 + intIndex)
                        _dsUser.T250.AddT250Row(recT250)
                    Next

                    ' Unlike the property, condition and link steps, a False update here makes the
                    ' method return False.
                    If _dmUser.T250_Update(_dsUser) Then
                        For intIndex_T250 As Integer = _dicIndex_T250_L000_A000_L003.Count To _dsUser.T250.Count - 1
                            With _dsUser.T250.Item(intIndex_T250)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                            End With

                            ' 単価表カウントIDと単価表行からインデックスを取得するDictionary設定
                            _dicIndex_T250_L000_A000_L003.Add(strIndex, intIndex_T250)

                            Dim strIndex_L003 As String
                            With _dsUser.T250.Item(intIndex_T250)
                                strIndex_L003 = .L000_設計書No.ToString(New String("0", 10))
                                strIndex_L003 = strIndex_L003 + vbCr + .A000_単価表カウントID
                            End With

                            ' 単価表カウントID単位で行を１件として参照する 行番号でアクセス
                            If _dicL003_T250_L000_A000.ContainsKey(strIndex_L003) Then
                                Dim dicL003_ As SortedDictionary(Of String, Integer) = _dicL003_T250_L000_A000(strIndex_L003)

                                dicL003_.Add(_dsUser.T250.Item(intIndex_T250).L003_単価表行.ToString(New String("0", 10)), intIndex_T250)
                                _dicL003_T250_L000_A000(strIndex_L003) = dicL003_
                            Else
                                Dim dicL003_ As New SortedDictionary(Of String, Integer)

                                dicL003_.Add(_dsUser.T250.Item(intIndex_T250).L003_単価表行.ToString(New String("0", 10)), intIndex_T250)

                                _dicL003_T250_L000_A000.Add(strIndex_L003, dicL003_)
                            End If
                        Next

                    Else
                        Return False
                    End If
                End If

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The same as Get_Tankahyou_Property_Hyoujyun, run over T251.
    ''' </summary>
    Public Function Get_Tankahyou_Property_User(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String = ""

            ' A False fill leaves the T251 index unchanged and returns True.
            If _dmUser.T251_FillBy_L000_A000(_dsUser, intL000, strA000, False) Then

                For intIndex_T251 As Integer = _dicIndex_T251_L000_A000_L003_I000_I001_L004.Count To _dsUser.T251.Count - 1
                    With _dsUser.T251.Item(intIndex_T251)
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報.ToString(New String("0", 5))
                        strIndex = strIndex + vbCr + .I001_インデックス.ToString(New String("0", 5))
                        strIndex = strIndex + vbCr + .L004_区分行.ToString(New String("0", 10))
                    End With

                    ' 単価表カウントID、単価表行、区分、インデックスと区分行の組み合わせとDictionaryデータの設定
                    _dicIndex_T251_L000_A000_L003_I000_I001_L004.Add(strIndex, intIndex_T251)
                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The same unpacking as Expand_Tankahyou_Property_Hyoujyun, run over T251.
    ''' </summary>
    Public Function Expand_Tankahyou_Property_User(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T251 As Integer

            Dim intL003_ As Integer = -1    '明細部を展開
            Dim shoLL012_ As Short = 0    '明細部を展開
            Dim shoLL016_ As Short = 0    '明細部を展開
            Dim intL004_ As Integer = 0    '明細部を展開
            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + intL003_.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + shoLL012_.ToString(New String("0", 5))
            strIndex = strIndex + vbCr + shoLL016_.ToString(New String("0", 5))
            strIndex = strIndex + vbCr + intL004_.ToString(New String("0", 10))
            If _dicIndex_T251_L000_A000_L003_I000_I001_L004.ContainsKey(strIndex) Then
                intRemaneInudex_T251 = _dicIndex_T251_L000_A000_L003_I000_I001_L004(strIndex)

                ' A null M010 leaves the packed property row in T251 and in the index.
                If Not _dsUser.T251.Item(intRemaneInudex_T251).IsM010_データ4Null Then
                    Dim strMeisai As String = _dsUser.T251.Item(intRemaneInudex_T251).M010_データ4
                    _dsUser.T251.Item(intRemaneInudex_T251).Delete()
                    _dicIndex_T251_L000_A000_L003_I000_I001_L004.Remove(strIndex)
                    Dim arrString() As String = strMeisai.Split(Chr(8))
                    Dim recT251 As DataSet_User.T251Row
                    ' 12 fields per line, in the same order as the standard property unpack.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 12
                        recT251 = _dsUser.T251.NewT251Row

                        '
                        recT251.L000_設計書No = intL000
                        recT251.A000_単価表カウントID = strA000

                        Integer.TryParse(arrString(0 + intIndex), intL003_)
                        recT251.L003_単価表行 = intL003_

                        Short.TryParse(arrString(1 + intIndex), shoLL012_)
                        recT251.I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報 = shoLL012_

                        Short.TryParse(arrString(2 + intIndex), shoLL016_)
                        recT251.I001_インデックス = shoLL016_
                        Integer.TryParse(arrString(3 + intIndex), intL004_)
                        recT251.L004_区分行 = intL004_
                        recT251.A001_Key1 = arrString(4 + intIndex)
                        recT251.A002_Key2 = arrString(5 + intIndex)
                        recT251.A003_Key3 = arrString(6 + intIndex)
                        recT251.A011_データ1 = arrString(7 + intIndex)
                        recT251.A012_データ2 = arrString(8 + intIndex)
                        recT251.A013_データ3 = arrString(9 + intIndex)
                        recT251.M010_データ4 = arrString(10 + intIndex)
                        recT251.M900_M_予備1 = arrString(11 + intIndex)

                        _dsUser.T251.AddT251Row(recT251)
                    Next

                    ' A False from T251_Update leaves the rows unindexed and the method still
                    ' returns True.
                    If _dmUser.T251_Update(_dsUser) Then
                        For intIndex_T251 As Integer = _dicIndex_T251_L000_A000_L003_I000_I001_L004.Count To _dsUser.T251.Count - 1
                            With _dsUser.T251.Item(intIndex_T251)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .L003_単価表行.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .I000_区分_1_単価表_2_機械運転_3_基礎単価_4_損料単価_5_共通基礎単価_6_共通損料単価_7_基礎損料共通_10_規格順序_11_変数名_12_出現条件_90_社内情報.ToString(New String("0", 5))
                                strIndex = strIndex + vbCr + .I001_インデックス.ToString(New String("0", 5))
                                strIndex = strIndex + vbCr + .L004_区分行.ToString(New String("0", 10))
                            End With

                            ' 単価表カウントID、単価表行、区分、インデックスと区分行の組み合わせとDictionaryデータの設定
                            _dicIndex_T251_L000_A000_L003_I000_I001_L004.Add(strIndex, intIndex_T251)
                        Next

                    End If
                End If

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The same as Get_Tankahyou_Jyouken_Hyoujyun, run over T252.
    ''' </summary>
    Public Function Get_Tankahyou_Jyouken_User(ByVal intL000 As Integer, ByVal strA000 As String, ByRef intL003 As Integer) As Boolean
        Try
            Dim strIndex As String = ""

            ' As in the standard step, intL003 keeps its incoming value when no row qualifies.
            If _dmUser.T252_FillBy_L000_A000(_dsUser, intL000, strA000, False) Then

                For intIndex_T252 As Integer = _dicIndex_T252_L000_A000_L003.Count To _dsUser.T252.Count - 1
                    With _dsUser.T252.Item(intIndex_T252)
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .L003_条件表カウントID.ToString(New String("0", 10))
                    End With

                    ' 単価表カウントIDと単価表行からインデックスを取得するDictionary設定
                    _dicIndex_T252_L000_A000_L003.Add(strIndex, intIndex_T252)

                    With _dsUser.T252.Item(intIndex_T252)
                        ' The same test as the standard step: I011 of 0 with cell column and row
                        ' both -1.
                        If Not .IsI011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Null AndAlso CInt(.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置) = 0 Then
                            If Not .IsL010_セル_Col_XNull AndAlso .L010_セル_Col_X = -1 Then
                                If Not .IsL011_セル_Row_YNull AndAlso .L011_セル_Row_Y = -1 Then
                                    intL003 = .L003_条件表カウントID
                                End If
                            End If
                        End If
                    End With

                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The same unpacking as Expand_Tankahyou_Jyouken_Hyoujyun, run over T252.
    ''' </summary>
    Public Function Expand_Tankahyou_Jyouken_User(ByVal intL000 As Integer, ByVal strA000 As String, ByVal intL003 As Integer) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T252 As Integer

            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + intL003.ToString(New String("0", 10))
            ' The key uses the condition ID reported by Get_Tankahyou_Jyouken_User, or -1 when
            ' none qualified.
            If _dicIndex_T252_L000_A000_L003.ContainsKey(strIndex) Then
                intRemaneInudex_T252 = _dicIndex_T252_L000_A000_L003(strIndex)

                If Not _dsUser.T252.Item(intRemaneInudex_T252).IsM010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置Null Then
                    Dim strJyouken As String = _dsUser.T252.Item(intRemaneInudex_T252).M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置
                    _dsUser.T252.Item(intRemaneInudex_T252).Delete()
                    _dicIndex_T252_L000_A000_L003.Remove(strIndex)

                    Dim arrString() As String = strJyouken.Split(Chr(8))
                    Dim recT252 As DataSet_User.T252Row
                    Dim shoTemp_i10 As Short
                    Dim shoTemp_i11 As Short
                    Dim shoTemp_I12 As Short
                    Dim shoTemp_I13 As Short
                    Dim intTemp_L10 As Integer
                    Dim intTemp_L11 As Integer
                    ' 15 fields per line, in the same order as the standard condition unpack.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 15
                        recT252 = _dsUser.T252.NewT252Row
                        recT252.L000_設計書No = intL000
                        recT252.A000_単価表カウントID = strA000
                        Integer.TryParse(arrString(0 + intIndex), intL003)
                        recT252.L003_条件表カウントID = intL003
                        Short.TryParse(arrString(1 + intIndex), shoTemp_i10)
                        recT252.I010_PlusシートNo = shoTemp_i10
                        Short.TryParse(arrString(2 + intIndex), shoTemp_i11)
                        recT252.I011_属性_0_シート名_1_メモ_2_タイトル_3_選択項目_4_項目値_5_一覧選択_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = shoTemp_i11
                        Short.TryParse(arrString(3 + intIndex), shoTemp_I12)
                        recT252.I012_表示 = shoTemp_I12
                        Short.TryParse(arrString(4 + intIndex), shoTemp_I13)
                        recT252.I013_表示位置 = shoTemp_I13
                        Integer.TryParse(arrString(5 + intIndex), intTemp_L10)
                        recT252.L010_セル_Col_X = intTemp_L10
                        Integer.TryParse(arrString(6 + intIndex), intTemp_L11)
                        recT252.L011_セル_Row_Y = intTemp_L11
                        recT252.M010_0_シート名_1_メモ_2_条件名_3_条件名_4_項目値_5_一覧選択名_6_計算式_7_特記_Minus1_罫線_Minus2_SS_Minus3_表示位置 = arrString(7 + intIndex)
                        recT252.M011_0_1_2_選択表示_3_選択表示_4_初期値_5_置換ID_6_出力計算式_7 = arrString(8 + intIndex)
                        recT252.M012_0_1_2_規格名_3_規格名_4_規格名_5_規格名_6_規格名_7 = arrString(9 + intIndex)
                        recT252.A013_0_1_2_規格順序_3_規格順序_4_規格順序_5_規格順序_6_規格順序_7_Minus1_Style_Minus2_率_Minus3_Style = arrString(10 + intIndex)
                        recT252.A014_0_1_2_3_出現条件名_4_変数名_5_基準ID_6_変数名_7_Minus1_Type_Minus3_Type = arrString(11 + intIndex)
                        recT252.A015_0_1_2_3_標準Plus出現No_4_複数選択名_5_複数選択名_6_複数選択名_7_Minus1_Color_Minus3_Color = arrString(12 + intIndex)
                        recT252.M017_0_1_2_選択条件_3_選択条件_4_確定条件_5_確定条件_6_確定条件_7 = arrString(13 + intIndex)

                        'T252Row において、M900には M_予備1のみセット
                        recT252.M900_M_予備1 = arrString(14 + intIndex)
                        _dsUser.T252.AddT252Row(recT252)
                    Next

                    ' A False from T252_Update leaves the rows unindexed and the method still
                    ' returns True.
                    If _dmUser.T252_Update(_dsUser) Then
                        For intIndex_T252 As Integer = _dicIndex_T252_L000_A000_L003.Count To _dsUser.T252.Count - 1
                            With _dsUser.T252.Item(intIndex_T252)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .L003_条件表カウントID.ToString(New String("0", 10))
                            End With

                            _dicIndex_T252_L000_A000_L003.Add(strIndex, intIndex_T252)
                        Next
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The same as Get_Tankahyou_Tunagi_Hyoujyun, run over T253.
    ''' </summary>
    Public Function Get_Tankahyou_Tunagi_User(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String = ""

            ' A False fill leaves the T253 index unchanged and returns True.
            If _dmUser.T253_FillBy_L000_A000(_dsUser, intL000, strA000, False) Then

                For intIndex_T253 As Integer = _dicIndex_T253_L000_A000_I000_L010_L003_L011.Count To _dsUser.T253.Count - 1
                    With _dsUser.T253.Item(intIndex_T253)
                        strIndex = .L000_設計書No.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .A000_単価表カウントID
                        strIndex = strIndex + vbCr + .I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位.ToString(New String("0", 5))
                        strIndex = strIndex + vbCr + .L010_親ID.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .L003_行.ToString(New String("0", 10))
                        strIndex = strIndex + vbCr + .L011_子ID.ToString(New String("0", 10))
                    End With

                    _dicIndex_T253_L000_A000_I000_L010_L003_L011.Add(strIndex, intIndex_T253)
                Next

            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The same unpacking as Expand_Tankahyou_Tunagi_Hyoujyun, run over T253.
    ''' </summary>
    Public Function Expand_Tankahyou_Tunagi_User(ByVal intL000 As Integer, ByVal strA000 As String) As Boolean
        Try
            Dim strIndex As String
            Dim intRemaneInudex_T253 As Integer

            Dim shoI000_ As Short = 0
            Dim intL010_ As Integer = 0
            Dim intL003_ As Integer = 0
            Dim intL011_ As Integer = 0
            strIndex = intL000.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + strA000
            strIndex = strIndex + vbCr + shoI000_.ToString(New String("0", 5))
            strIndex = strIndex + vbCr + intL010_.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + intL003_.ToString(New String("0", 10))
            strIndex = strIndex + vbCr + intL011_.ToString(New String("0", 10))
            ' The packed user link row is again the one whose four numeric key parts are all 0.
            If _dicIndex_T253_L000_A000_I000_L010_L003_L011.ContainsKey(strIndex) Then
                intRemaneInudex_T253 = _dicIndex_T253_L000_A000_I000_L010_L003_L011(strIndex)

                If Not _dsUser.T253.Item(intRemaneInudex_T253).IsM010_ユーザー_一覧選択Null Then
                    Dim strMeisai As String = _dsUser.T253.Item(intRemaneInudex_T253).M010_ユーザー_一覧選択
                    _dsUser.T253.Item(intRemaneInudex_T253).Delete()
                    _dicIndex_T253_L000_A000_I000_L010_L003_L011.Remove(strIndex)
                    Dim arrString() As String = strMeisai.Split(Chr(8))
                    Dim recT253 As DataSet_User.T253Row
                    ' 6 fields per line: I000, L010, L003, L011, M010 and M900.
                    For intIndex As Integer = 0 To arrString.Count - 2 Step 6
                        recT253 = _dsUser.T253.NewT253Row
                        recT253.L000_設計書No = intL000
                        recT253.A000_単価表カウントID = strA000
                        Short.TryParse(arrString(0 + intIndex), shoI000_)
                        recT253.I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位 = shoI000_
                        Integer.TryParse(arrString(1 + intIndex), intL010_)
                        recT253.L010_親ID = intL010_
                        Integer.TryParse(arrString(2 + intIndex), intL003_)
                        recT253.L003_行 = intL003_
                        Integer.TryParse(arrString(3 + intIndex), intL011_)
                        recT253.L011_子ID = intL011_

                        recT253.M010_ユーザー_一覧選択 = arrString(4 + intIndex)

                        recT253.M900_M_予備1 = arrString(5 + intIndex)
                        _dsUser.T253.AddT253Row(recT253)
                    Next
                    ' A False from T253_Update leaves the rows unindexed and the method still
                    ' returns True.
                    If _dmUser.T253_Update(_dsUser) Then
                        For intIndex_T253 As Integer = _dicIndex_T253_L000_A000_I000_L010_L003_L011.Count To _dsUser.T253.Count - 1
                            With _dsUser.T253.Item(intIndex_T253)
                                strIndex = .L000_設計書No.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .A000_単価表カウントID
                                strIndex = strIndex + vbCr + .I000_区分_0_次の条件_1_次の絞込_2_値の確定_3_値の絞込_4_説明範囲_5_再選択_6_計算式順位_20_29_ユーザー歩掛り_50_一覧複数_51_一覧階層_52_一覧範囲_53_一覧単位.ToString(New String("0", 5))
                                strIndex = strIndex + vbCr + .L010_親ID.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .L003_行.ToString(New String("0", 10))
                                strIndex = strIndex + vbCr + .L011_子ID.ToString(New String("0", 10))
                            End With

                            _dicIndex_T253_L000_A000_I000_L010_L003_L011.Add(strIndex, intIndex_T253)
                        Next


                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Checks the work-type flags in A001 against the licence periods in the protection data
    ''' for the date Nen. Returns "0" when A001 has no flag set, or when the first licence entry
    ''' whose period covers Nen shares a set flag with A001. Otherwise it returns "1".
    ''' </summary>
    Public Function TankaHyou_Kousyu(ByVal Nen As Date, ByVal A001 As String) As String
        Try
            Dim i, j As Integer
            ' Despite the prefix, both hold strings: the first four and the next two characters of
            ' one BukaNen entry.
            Dim blnNen, blnGatu As String
            Dim _Protect As SkProtection.SkProtection.SkProtection_GI
            ' BukaNen(i) gives the period and BukaKou(i) the flags of the same entry, so both
            ' arrays are read with one index.
            _Protect = TryCast(System.Windows.Application.Current.Properties("protect"), SkProtection.SkProtection.SkProtection_GI)
            'Protectからデータ取得し、年度、月、工種チェックします
            If A001 = StrDup(50, "0") Then
                TankaHyou_Kousyu = "0"
            Else
                ' This is the result in every case that finds no covering entry with a shared
                ' flag.
                TankaHyou_Kousyu = "1"
                ' If the protection data is missing or a BukaNen entry is shorter than six
                ' characters, the exception is caught and the result stays "1".
                For i = 0 To UBound(_Protect.BukaNen)
                    ' Example: an entry beginning "202102" gives year "2021" and code "02". That
                    ' takes the first branch and covers 2021/02/01 to 2021/03/31.
                    blnNen = _Protect.BukaNen(i).Substring(0, 4)
                    blnGatu = _Protect.BukaNen(i).Substring(4, 2)
                    ' The comparisons below use "yyyy/MM/dd" strings, which order like dates
                    ' because every part is zero-padded. A code up to "03" covers from the
                    ' first day of that month to 03/31 of the same year.
                    If blnGatu <= "03" Then
                        ' And evaluates both comparisons. Both sides are plain strings, so the
                        ' test is a character-by-character comparison of zero-padded dates.
                        If blnNen + "/" + blnGatu + "/01" <= Nen.ToString("yyyy/MM/dd") And blnNen + "/03/31" >= Nen.ToString("yyyy/MM/dd") Then
                            j = 1
                            ' j walks positions 1 to 50 and stops at the first position that is
                            ' "1" in both strings; Mid is 1-based and returns an empty string past
                            ' the end of A001. For example, A001 with "1" at position 3 and
                            ' BukaKou(i) starting "001" stop at j = 3, so the result becomes "0".
                            Do
                                If Mid(A001, j, 1) = "1" Then
                                    ' BukaKou(i) is padded with 64 "0"s, so Mid never reads
                                    ' past its end and positions beyond a short licence string
                                    ' count as unset.
                                    If Mid(_Protect.BukaKou(i) + StrDup(64, "0"), j, 1) = "1" Then Exit Do
                                End If
                                j += 1
                            Loop While j <= 50
                            ' j passes 50 only when no position is "1" in both strings. The
                            ' loop then stops with "1", so later entries that cover the same
                            ' date are not consulted.
                            If j > 50 Then
                                Exit For
                            End If
                            ' Reached only when the Do loop left early at a shared flag.
                            TankaHyou_Kousyu = "0"
                            Exit For
                        End If
                    ElseIf blnGatu >= "13" And blnGatu <= "31" Then
                        If blnNen + "/03/" + blnGatu <= Nen.ToString("yyyy/MM/dd") And blnNen + "/03/31" >= Nen.ToString("yyyy/MM/dd") Then
                            j = 1
                            Do
                                If Mid(A001, j, 1) = "1" Then
                                    If Mid(_Protect.BukaKou(i) + StrDup(64, "0"), j, 1) = "1" Then Exit Do
                                End If
                                j += 1
                            Loop While j <= 50
                            If j > 50 Then
                                Exit For
                            End If
                            TankaHyou_Kousyu = "0"
                            Exit For
                        End If
                    Else
                        ' Any other code covers from the first day of that month through 03/31
                        ' of the next year. For example, year Y with "10" runs from Y/10/01 to
                        ' (Y+1)/03/31.
                        If blnNen + "/" + blnGatu + "/01" <= Nen.ToString("yyyy/MM/dd") And CInt(blnNen) + 1 & "/03/31" >= Nen.ToString("yyyy/MM/dd") Then
                            j = 1
                            Do
                                If Mid(A001, j, 1) = "1" Then
                                    If Mid(_Protect.BukaKou(i) + StrDup(64, "0"), j, 1) = "1" Then Exit Do
                                End If
                                j += 1
                            Loop While j <= 50
                            If j > 50 Then
                                Exit For
                            End If
                            TankaHyou_Kousyu = "0"
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ' No value is assigned in this handler, so the function returns whatever
            ' TankaHyou_Kousyu held when the exception occurred.
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
        End Try
    End Function

End Class
