' Keeps a flat list and a tree of combined T000/T040 rows in step with a typed 設計書 DataSet stored
' in Application.Current.Properties. The constructor fetches that DataSet and its lookup
' dictionaries by dataset number, then subscribes to T000 and T040 table events.
' Fill_Sekkeisyo_Sub loads further tables for the current 設計No and indexes them, and
' GetDic_T000_T040 indexes T000 and T040 by zero-padded composite keys. GetList_T000_T040 walks
' those indexes depth-first into _lstT000_T040, which GetTree_T000_T040_2 wraps as a tree. Table
' event handlers extend the indexes, list and tree as rows arrive, a PropertyChanged handler
' writes grid edits back into T040, and Cyokkou_Close offers to save before releasing the DataSet.
Imports System.ComponentModel
Imports System.Windows
Imports DalvoNor
Imports DalvoNor.ViewModel
Imports FenleTra.Model.Collections

''' <summary>
''' Methods here catch their own exceptions and send the message to the event log, the file log and
''' a message display. Functions then report failure by returning False and Subs return normally, so
''' callers learn of errors only from Boolean results.
''' </summary>
Public Class Cyokkou_ViewModel
Inherits ViewModel_Cyokkou

    ''' <summary>
    ''' Declared as the base TreeView_Model. GetTree_T000_T040_2 stores a Cyokkou_TreeViewModel
    ''' here, and T040_RowChanged reaches it through TreeViewModel_Top, so it must be set before new
    ''' T040 rows are added.
    ''' </summary>
    Protected _TreeViewModel_Top As TreeView_Model

    ''' <summary>
    ''' Root items shown by the tree. GetTree_T000_T040 assigns a deferred LINQ query to it, and
    ''' GetTree_T000_T040_2 assigns the Children of the top node.
    ''' </summary>
    Public Property _tvmT000_T040 As IEnumerable(Of TreeView_Model)

    ''' <summary>
    ''' The getter casts with CType, so it returns Nothing while the field is empty and throws if
    ''' the field holds some other TreeView_Model subtype.
    ''' </summary>
    Public Property TreeViewModel_Top As Cyokkou_TreeViewModel
        Get
            Return CType(Me._TreeViewModel_Top, Cyokkou_TreeViewModel)
        End Get
        Set(value As Cyokkou_TreeViewModel)
            Me._TreeViewModel_Top = value
        End Set
    End Property

    ''' <summary>
    ''' Flat list of combined rows. GetList_T000_T040 fills it in depth-first order from the root,
    ''' and rows added later through T040_RowChanged are appended after the existing entries.
    ''' </summary>
    Public Property _lstT000_T040 As New List(Of Model.Row_T000_T040)

    ''' <summary>
    ''' One-shot gate for row_T000_T040_PropertyChanged. A grid edit sets it, and the next list-row
    ''' property change clears it and writes that single change back to T040.
    ''' </summary>
    Public Property _blnSpreadGrid_Edit As Boolean = False

    ''' <summary>
    ''' Set by T000_TableNewRow and cleared by the first RowChanged that sees the row as Added, so
    ''' later edits of a still-Added row are not indexed a second time. The T040 flag below works
    ''' the same way.
    ''' </summary>
    Private Property _blnT000_TableNewRow As Boolean
    '------------------------------------------------------------------------------------------------------------------

    Private Property _blnT040_TableNewRow As Boolean
    '------------------------------------------------------------------------------------------------------------------

    Public Sub New(intDataSet_Sekkeisyo_No As Integer)

        ' Each lookup keys Application.Current.Properties by a fixed prefix plus the dataset
        ' number; for example, number 3 reads "dataset_sekkeisyo3". Different dataset numbers
        ' therefore read separate entries.
        Try
            Me._intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

            ' TryCast yields Nothing when an entry is absent or holds another type, so no error is
            ' raised here. The problem shows up later, at the first use of that Nothing.
            Me._strDataSet_Connection_Sekkeisyo = TryCast(Application.Current.Properties("dataset_connection_sekkeisyo" & Me._intDataSet_Sekkeisyo_No.ToString), String)

            Me._dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & Me._intDataSet_Sekkeisyo_No.ToString), Model.DataSet_Sekkeisyo)

            Me._dicIndex_T031_L001 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t031_l001" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicIndex_T000_L001_L002 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t000_l001_l002" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicL004_T000_L001_L002 = TryCast(Application.Current.Properties("dic_sekkeisyo_l004_t000_l001_l002" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            Me._dicL005_T000_L001_L002 = TryCast(Application.Current.Properties("dic_sekkeisyo_l005_t000_l001_l002" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicL002_T000_L001_L005 = TryCast(Application.Current.Properties("dic_sekkeisyo_l002_t000_l001_l005" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Object))

            Me._dicL002_T000_L001_L004_L003 = TryCast(Application.Current.Properties("dic_sekkeisyo_l002_t000_l001_l004_l003" & Me._intDataSet_Sekkeisyo_No.ToString),
                                         Dictionary(Of String, Object))
            Me._dicIndex_T000_L001_Lebel = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t000_l001_lebel" & Me._intDataSet_Sekkeisyo_No.ToString),
                                         Dictionary(Of String, Object))

            ' These dictionaries are reference types, so the entries that Fill_Sekkeisyo_Sub and
            ' GetDic_T000_T040 add land in the same instances held by the Properties store.
            Me._dicIndex_T010_A000 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t010_a000" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            Me._dicIndex_T014_A000 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t014_a000" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            Me._dicIndex_T020_A000 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t020_a000" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            Me._dicIndex_T024_A000 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t024_a000" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicIndex_T040_L001_L002 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t040_l001_l002" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicProperty_T040_L001_L002 = TryCast(Application.Current.Properties("dic_sekkeisyo_property_t040_l001_l002" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, String))

            Me._dicIndex_T041_L001_L002_I000_L004 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t041_l001_l002_i000_l004" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            Me._dicIndex_T042_L001_L002_I000_A001 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t042_l001_l002_i000_a001" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            Me._dicIndex_T043_L001_L002_I000_L010_L003_L011 = TryCast(Application.Current.Properties("dic_sekkeisyo_index_t042_l001_l002_i000_l010_l003_l011" & Me._intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicKisoTanka_Yuusenjyun_DataSet = TryCast(Application.Current.Properties("dic_sekkeisyo_kisotanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicKisoTanka_Yuusenjyun_TankaName = TryCast(Application.Current.Properties("dic_sekkeisyo_kisotanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicSonryouTanka_Yuusenjyun_DataSet = TryCast(Application.Current.Properties("dic_sekkeisyo_sonryoutanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            Me._dicSonryouTanka_Yuusenjyun_TankaName = TryCast(Application.Current.Properties("dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            ' The first T030 row's 設計書No becomes the filter for the FillBy_L000 calls in
            ' Fill_Sekkeisyo_Sub; an empty T030 gives the type's default value. If the DataSet
            ' entry was missing, this query throws, the handlers below are not attached, and the
            ' error is only logged.
            Me._L000_設計No = (From c In Me._dsSekkeisyo.T030 Select c.L000_設計書No).FirstOrDefault

            ' The handlers must be attached before rows are added or edited, because they keep the
            ' index dictionaries, _lstT000_T040 and the tree in line with the tables.
            AddHandler Me._dsSekkeisyo.T000.ColumnChanged, AddressOf Me.T000_ColumnChanged
            AddHandler Me._dsSekkeisyo.T000.ColumnChanging, AddressOf Me.T000_ColumnChanging
            AddHandler Me._dsSekkeisyo.T000.RowChanged, AddressOf Me.T000_RowChanged
            AddHandler Me._dsSekkeisyo.T000.RowChanging, AddressOf Me.T000_RowChanging
            AddHandler Me._dsSekkeisyo.T000.RowDeleted, AddressOf Me.T000_RowDeleted
            AddHandler Me._dsSekkeisyo.T000.RowDeleting, AddressOf Me.T000_RowDeleting
            AddHandler Me._dsSekkeisyo.T000.TableNewRow, AddressOf Me.T000_TableNewRow

            AddHandler Me._dsSekkeisyo.T040.ColumnChanged, AddressOf Me.T040_ColumnChanged
            AddHandler Me._dsSekkeisyo.T040.ColumnChanging, AddressOf Me.T040_ColumnChanging
            AddHandler Me._dsSekkeisyo.T040.RowChanged, AddressOf Me.T040_RowChanged
            AddHandler Me._dsSekkeisyo.T040.RowChanging, AddressOf Me.T040_RowChanging
            AddHandler Me._dsSekkeisyo.T040.RowDeleted, AddressOf Me.T040_RowDeleted
            AddHandler Me._dsSekkeisyo.T040.RowDeleting, AddressOf Me.T040_RowDeleting
            AddHandler Me._dsSekkeisyo.T040.TableNewRow, AddressOf Me.T040_TableNewRow


        Catch ex As Exception

            ' A failure leaves the object partly initialised: fields read before the error are
            ' set, while later fields and the event subscriptions are not.
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub
    '単価変更(I022=2)に使用(代価表インスタンス生成)
    Public Function GetRowT000T040From_lstT000_T040(ByVal T000_L001_設計書階層積算No As Integer, ByVal T000_L002_設計書階層カウントNo As Integer) As Object

        Try

            ' Looks up the list row for a T000 key pair and returns Nothing when none matches. The
            ' result is typed Object, so callers cast it, as T040_RowChanged does.
            Return (From c In Me._lstT000_T040 Where c.T000_L001_設計書階層積算No = T000_L001_設計書階層積算No AndAlso c.T000_L002_設計書階層カウントNo = T000_L002_設計書階層カウントNo).FirstOrDefault

        Catch ex As Exception

            Return Nothing

        End Try

    End Function
    'Cyokkou

    Public Function Fill_Sekkeisyo_Sub() As Boolean

        ' Tables are loaded in a fixed order. The first failing fill throws and skips the later
        ' tables; the method then returns False, with the earlier tables and their indexes already
        ' filled.
        Try
            ' A new DataManager_Sekkeisyo is built from the connection string read in the
            ' constructor.
            Dim dm As New Model.DataManager_Sekkeisyo(Me._strDataSet_Connection_Sekkeisyo)
            Dim i As Integer
            Dim strIndex As String

            '設計書専用基礎単価名称
            If dm.T010_FillBy_L000(Me._dsSekkeisyo, Me._L000_設計No) Then

                ' i counts rows in table order, so each stored value is the row's position in the
                ' table. That position is later used as the table's row indexer.
                i = 0
                For Each dr10 As Model.DataSet_Sekkeisyo.T010Row In Me._dsSekkeisyo.T010
                    strIndex = dr10.A000_基礎単価カウントID
                    ' Dictionary.Add throws on a repeated key. A duplicate count ID, or a second
                    ' call of this method on the same dictionaries, therefore ends the load with
                    ' False.
                    Me._dicIndex_T010_A000.Add(strIndex, i)
                    i += 1
                Next

            Else

                ' This message is what reaches the three logs through the Catch below.
                Throw New ApplicationException("設計書専用基礎単価名称をデータセットに読み込みできませんでした。")

            End If


            '設計書専用基礎単価単価
            If dm.T014_FillBy_L000(Me._dsSekkeisyo, Me._L000_設計No) Then

                i = 0
                For Each dr14 As Model.DataSet_Sekkeisyo.T014Row In Me._dsSekkeisyo.T014
                    strIndex = dr14.A000_基礎単価カウントID
                    Me._dicIndex_T014_A000.Add(strIndex, i)
                    i += 1
                Next

            Else

                Throw New ApplicationException("設計書専用基礎単価単価をデータセットに読み込みできませんでした。")

            End If


            '設計書専用損料単価名称
            If dm.T020_FillBy_L000(Me._dsSekkeisyo, Me._L000_設計No) Then

                i = 0
                For Each dr20 As Model.DataSet_Sekkeisyo.T020Row In Me._dsSekkeisyo.T020
                    strIndex = dr20.A000_損料単価カウントID
                    Me._dicIndex_T020_A000.Add(strIndex, i)
                    i += 1
                Next

            Else

                Throw New ApplicationException("設計書専用損料単価名称をデータセットに読み込みできませんでした。")

            End If


            '設計書専用損料単価単価
            If dm.T024_FillBy_L000(Me._dsSekkeisyo, Me._L000_設計No) Then

                i = 0
                For Each dr24 As Model.DataSet_Sekkeisyo.T024Row In Me._dsSekkeisyo.T024
                    strIndex = dr24.A000_損料単価カウントID
                    Me._dicIndex_T024_A000.Add(strIndex, i)
                    i += 1
                Next

            Else

                Throw New ApplicationException("設計書専用損料単価単価をデータセットに読み込みできませんでした。")

            End If

            '設計書明細プロパティ
            If dm.T041_FillBy_L000(Me._dsSekkeisyo, Me._L000_設計No) Then

                i = 0
                For Each dr41 As Model.DataSet_Sekkeisyo.T041Row In Me._dsSekkeisyo.T041

                    ' The custom format "0000000000" zero-pads each number to ten digits, and vbCr
                    ' separates the parts. For example, 積算No 12 and 階層ID 3 give "0000000012" &
                    ' vbCr & "0000000003". The fixed widths keep distinct number combinations from
                    ' colliding.
                    strIndex = dr41.L001_積算No.ToString(New String("0"c, 10))
                    strIndex = String.Concat(strIndex, vbCr, dr41.L002_階層ID.ToString(New String("0"c, 10)))
                    ' This part is padded to five digits instead. A negative value keeps its sign,
                    ' so -1 becomes "-00001".
                    strIndex = String.Concat(strIndex, vbCr, dr41.I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価.ToString(New String("0"c, 5)))

                    strIndex = String.Concat(strIndex, vbCr, dr41.L004_区分行.ToString(New String("0"c, 10)))
                    Me._dicIndex_T041_L001_L002_I000_L004.Add(strIndex, i)

                    i += 1
                Next

            Else

                Throw New ApplicationException("設計書明細プロパティをデータセットに読み込みできませんでした。")

            End If
            '設計書明細情報
            If dm.T042_FillBy_L000(Me._dsSekkeisyo, Me._L000_設計No) Then

                i = 0
                For Each dr42 As Model.DataSet_Sekkeisyo.T042Row In Me._dsSekkeisyo.T042

                    strIndex = dr42.L001_積算No.ToString(New String("0"c, 10))
                    strIndex = String.Concat(strIndex, vbCr, dr42.L002_階層ID.ToString(New String("0"c, 10)))
                    strIndex = String.Concat(strIndex, vbCr, dr42.I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費.ToString(New String("0"c, 5)))
                    ' A001 is appended as text without padding, so it is the only unpadded part of
                    ' the T042 key.
                    strIndex = String.Concat(strIndex, vbCr, dr42.A001_Key_変数名_一覧名_規格順序_選択順)
                    Me._dicIndex_T042_L001_L002_I000_A001.Add(strIndex, i)

                    i += 1
                Next

            Else

                Throw New ApplicationException("設計書明細情報をデータセットに読み込みできませんでした。")

            End If
            '設計書明細情報つなぎ
            If dm.T043_FillBy_L000(Me._dsSekkeisyo, Me._L000_設計No) Then

                i = 0
                For Each dr43 As Model.DataSet_Sekkeisyo.T043Row In Me._dsSekkeisyo.T043

                    ' T043 rows are keyed by six parts, including the parent, line and child IDs.
                    ' Several rows under the same parent stay distinct as long as their line or
                    ' child differs.
                    strIndex = dr43.L001_積算No.ToString(New String("0"c, 10))
                    strIndex = String.Concat(strIndex, vbCr, dr43.L002_階層ID.ToString(New String("0"c, 10)))
                    strIndex = String.Concat(strIndex, vbCr, dr43.I000_区分_1_次の絞込_3_値の絞込_20_29_最優先歩掛.ToString(New String("0"c, 5)))
                    strIndex = String.Concat(strIndex, vbCr, dr43.L010_親ID.ToString(New String("0"c, 10)))
                    strIndex = String.Concat(strIndex, vbCr, dr43.L003_行.ToString(New String("0"c, 10)))
                    strIndex = String.Concat(strIndex, vbCr, dr43.L011_子ID.ToString(New String("0"c, 10)))
                    Me._dicIndex_T043_L001_L002_I000_L010_L003_L011.Add(strIndex, i)

                    i += 1
                Next

            Else

                Throw New ApplicationException("設計書明細情報つなぎをデータセットに読み込みできませんでした。")

            End If
            ' Reached only when all seven tables were loaded and indexed without an exception.
            Return True

        Catch ex As Exception

            ' Indexes built before the failure stay in their dictionaries, so a retry on the same
            ' instance runs into duplicate keys.
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function


    'Cyokkou

    Public Function GetDic_T000_T040() As Boolean

        ' T000 and T040 must already be loaded. Positions are assigned in table enumeration order,
        ' which matches how GetList_T000_T040Sub indexes the tables.
        Try
            Dim i As Integer

            i = 0
            For Each dr000 As Model.DataSet_Sekkeisyo.T000Row In Me._dsSekkeisyo.T000
                ' The Boolean from GetDic_T000 is not checked. A row that fails is logged by that
                ' method, and the loop continues with the next position.
                Me.GetDic_T000(dr000, i)
                i += 1
            Next

            i = 0
            For Each dr040 As Model.DataSet_Sekkeisyo.T040Row In Me._dsSekkeisyo.T040
                Me.GetDic_T040(dr040, i)
                i += 1
            Next

            ' Returns True unless something outside the per-row calls throws.
            Return True

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Registers one T000 row in four kinds of lookup: children per parent sorted by line, row
    ''' position, parent No and 引用ID per key, and the rows that share an 引用ID.
    ''' </summary>
    Public Function GetDic_T000(ByVal drT000 As Model.DataSet_Sekkeisyo.T000Row, ByVal intIndex As Integer) As Boolean

        Try

            '----------------------------------------------------------------------------------------------------------------------

            Dim strIndex As String
            '_dicL002_T000_L001_L004_L003: Key=設計書積算No,L004-設計書階層親No. {"000000000000","000000000000"}, Vlaue=(L003-設計書階層行,Sorted Dictionary<T000Row-設計書階層カウントNo>.Item2)
            strIndex = drT000.L001_設計書階層積算No.ToString(New String("0"c, 10))

            ' The key is 積算No plus parent No, so every child of one parent shares the same key.
            strIndex = String.Concat(strIndex, vbCr, drT000.L004_設計書階層親No.ToString(New String("0"c, 10)))

            'Keyの価が存在すれば、Kekに結合
            If Me._dicL002_T000_L001_L004_L003.ContainsKey(strIndex) Then
                ' The stored value is typed Object, so it is cast back. SortedDictionary is a
                ' reference type, so Add already changes the stored instance, and the reassignment
                ' below stores the same object again.
                Dim s_dic = CType(Me._dicL002_T000_L001_L004_L003(strIndex), SortedDictionary(Of String, Integer))

                s_dic.Add(drT000.L003_設計書階層行.ToString(New String("0"c, 10)), drT000.L002_設計書階層カウントNo)
                '再登録
                Me._dicL002_T000_L001_L004_L003(strIndex) = s_dic
                '存在しなければ、新規に追加
            Else
                Dim s_dic As New SortedDictionary(Of String, Integer)
                s_dic.Add(drT000.L003_設計書階層行.ToString(New String("0"c, 10)), drT000.L002_設計書階層カウントNo)
                Me._dicL002_T000_L001_L004_L003.Add(strIndex, s_dic)
            End If

            '-----------------------------------------------------------------------------------------------------------------------
            'Me._dicL002_T000_L001_L004_L003 は上位階層，行から階層を求める際に使用する。
            '-----------------------------------------------------------------------------------------------------------------------

            strIndex = drT000.L001_設計書階層積算No.ToString(New String("0"c, 10))

            ' Uses the same ten-digit format as the T040 key in GetDic_T040, so one string finds
            ' both rows of a pair.
            strIndex = String.Concat(strIndex, vbCr, drT000.L002_設計書階層カウントNo.ToString(New String("0"c, 10)))

            ' Throws on a repeated 積算No/カウントNo pair; in that case _dicL004 and _dicL005 also get
            ' no entry for the row.
            Me._dicIndex_T000_L001_L002.Add(strIndex, intIndex)

            Me._dicL004_T000_L001_L002.Add(strIndex, drT000.L004_設計書階層親No)

            Me._dicL005_T000_L001_L002.Add(strIndex, drT000.L005_設計書階引用ID)

            '----------
            strIndex = drT000.L001_設計書階層積算No.ToString(New String("0"c, 10))

            ' The key is 積算No plus 引用ID, which groups every row carrying the same 引用ID.
            strIndex = String.Concat(strIndex, vbCr, drT000.L005_設計書階引用ID.ToString(New String("0"c, 10)))

            'Keyの価が存在すれば、Kekに結合
            If Me._dicL002_T000_L001_L005.ContainsKey(strIndex) Then

                Dim s_dic = CType(Me._dicL002_T000_L001_L005(strIndex), Dictionary(Of String, Integer))

                ' The inner key is the running count as text. The first row stored under a key
                ' gets "0", the next "1", and so on, which keeps insertion order.
                s_dic.Add(s_dic.Count.ToString, drT000.L002_設計書階層カウントNo)
                '再登録
                Me._dicL002_T000_L001_L005(strIndex) = s_dic
                '存在しなければ、新規に追加
            Else
                ' This is an unsorted Dictionary, unlike the child lookup above, and readers cast
                ' it back to Dictionary(Of String, Integer).
                Dim s_dic As New Dictionary(Of String, Integer)
                s_dic.Add(s_dic.Count.ToString, drT000.L002_設計書階層カウントNo)
                Me._dicL002_T000_L001_L005.Add(strIndex, s_dic)
            End If
            '----------------------------------------------------------------------------------------------------------------------

            Return True

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Registers one T040 row under the same padded 積算No/階層ID key that GetDic_T000 uses for the
    ''' matching T000 row.
    ''' </summary>
    Public Function GetDic_T040(ByVal drT040 As Model.DataSet_Sekkeisyo.T040Row, ByVal intIndex As Integer) As Boolean

        Try
            Dim strIndex As String

            strIndex = drT040.L001_積算No.ToString(New String("0"c, 10))
            strIndex = String.Concat(strIndex, vbCr, drT040.L002_階層ID.ToString(New String("0"c, 10)))

            Me._dicIndex_T040_L001_L002.Add(strIndex, intIndex)

            ' The property text starts as Nothing. T040_ColumnChanged later replaces it through
            ' PrmSet when an S030 value applies.
            Me._dicProperty_T040_L001_L002.Add(strIndex, Nothing)

            Return True

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function


    ''' <summary>
    ''' Builds _lstT000_T040 by walking from the root key (積算No 0, parent 0). Only rows reachable
    ''' from that root under 積算No 0 are listed, and the list is appended to rather than cleared.
    ''' </summary>
    Public Function GetList_T000_T040() As Boolean

        Try
            Dim intL001 As Integer '初期値 at T000Row.New: L001_設計書階層積算No=0
            Dim intL002 As Integer '初期値      階層カウントNo=0
            Dim strIndex As String
            Dim intL0022 As Integer
            Dim sdic As SortedDictionary(Of String, Integer)

            intL001 = 0
            intL002 = 0
            ' Uses the format from GetDic_T000, giving "0000000000" & vbCr & "0000000000".
            strIndex = String.Concat(intL001.ToString(New String("0"c, 10)),
                                   vbCr, intL002.ToString(New String("0"c, 10)))

            If Me._dicL002_T000_L001_L004_L003.ContainsKey(strIndex) Then

                sdic = CType(Me._dicL002_T000_L001_L004_L003(strIndex), SortedDictionary(Of String, Integer))
                ' SortedDictionary enumerates its keys in ascending order, so top-level rows are
                ' visited by line.
                For Each strKey As String In sdic.Keys
                    intL0022 = sdic(strKey)
                    Me.GetList_T000_T040Sub(Me._lstT000_T040, intL001, intL0022)
                Next
            End If

            Return True
        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Adds the row at (intL001, intL002) to the list, then recurses into its children in line
    ''' order. A row's children are the T000 rows whose parent No equals this row's カウントNo.
    ''' </summary>
    Public Function GetList_T000_T040Sub(ByVal lstT000_T040 As List(Of Model.Row_T000_T040), ByVal intL001 As Integer, ByVal intL002 As Integer) As Boolean

        Try
            Dim mRow_T000_T040 As Model.Row_T000_T040
            Dim drT000 As Model.DataSet_Sekkeisyo.T000Row
            Dim strT000Index As String
            Dim drT040 As Model.DataSet_Sekkeisyo.T040Row
            Dim strT040Index As String
            Dim intL0022 As Integer
            Dim sdic As SortedDictionary(Of String, Integer)


            ' The new row is filled with T000 values first, then T040 values. It is added to the
            ' list only when a T040 row exists for the key.
            mRow_T000_T040 = New Model.Row_T000_T040

            strT000Index = String.Concat(intL001.ToString(New String("0"c, 10)), vbCr, intL002.ToString(New String("0"c, 10)))
            ' When no T000 row exists for the key, the T000 properties stay unset and the T040
            ' part is still looked up.
            If Me._dicIndex_T000_L001_L002.ContainsKey(strT000Index) Then
                drT000 = Me._dsSekkeisyo.T000(Me._dicIndex_T000_L001_L002(strT000Index))

                ' The dictionary value is the row's position, used directly as the typed table's
                ' row indexer.
                mRow_T000_T040.T000_L000_設計書No = New Nullable(Of System.Int32)(drT000.L000_設計書No)
                mRow_T000_T040.T000_L001_設計書階層積算No = New Nullable(Of System.Int32)(drT000.L001_設計書階層積算No)
                mRow_T000_T040.T000_L002_設計書階層カウントNo = New Nullable(Of System.Int32)(drT000.L002_設計書階層カウントNo)
                mRow_T000_T040.T000_L004_設計書階層親No = New Nullable(Of System.Int32)(drT000.L004_設計書階層親No)
                mRow_T000_T040.T000_L003_設計書階層行 = New Nullable(Of System.Int32)(drT000.L003_設計書階層行)
                mRow_T000_T040.T000_L005_設計書階引用ID = New Nullable(Of System.Int32)(drT000.L005_設計書階引用ID)

                ' Typed-DataSet column getters throw on DBNull. Nullable columns are therefore
                ' read only after their IsNull check, and otherwise left unset.
                If Not drT000.IsM900_M_予備1Null Then
                    mRow_T000_T040.T000_M900_M_予備1 = drT000.M900_M_予備1
                End If

            End If
            strT040Index = String.Concat(intL001.ToString(New String("0"c, 10)), vbCr, intL002.ToString(New String("0"c, 10)))
            ' This is the same key string as strT000Index, so a T000 row and a T040 row pair up
            ' when the T040 積算No/階層ID match the T000 積算No/カウントNo.
            If Me._dicIndex_T040_L001_L002.ContainsKey(strT040Index) Then
                drT040 = Me._dsSekkeisyo.T040(Me._dicIndex_T040_L001_L002(strT040Index))

                '基本キー
                mRow_T000_T040.T040_L000_設計書No = New System.Nullable(Of System.Int32)(drT040.L000_設計書No)
                mRow_T000_T040.T040_L001_積算No = New System.Nullable(Of System.Int32)(drT040.L001_積算No)
                mRow_T000_T040.T040_L002_階層ID = New System.Nullable(Of System.Int32)(drT040.L002_階層ID)

                If Not drT040.IsD000_対象年月日Null Then
                    mRow_T000_T040.T040_D000_対象年月日 = drT040.D000_対象年月日
                End If

                If Not drT040.IsA004_ユーザーIDNull Then
                    mRow_T000_T040.T040_A004_ユーザーID = drT040.A004_ユーザーID
                End If

                If Not drT040.IsA006_区分Null Then
                    mRow_T000_T040.T040_A006_区分 = drT040.A006_区分
                End If

                If Not drT040.IsA007_標準ユーザーNull Then
                    mRow_T000_T040.T040_A007_標準ユーザー = drT040.A007_標準ユーザー
                End If

                If Not drT040.IsA008_TypeNull Then
                    mRow_T000_T040.T040_A008_Type = drT040.A008_Type
                End If

                If Not drT040.IsA010_カナ名Null Then
                    mRow_T000_T040.T040_A010_カナ名 = drT040.A010_カナ名
                End If

                If Not drT040.IsM032_M_予備1Null Then
                    mRow_T000_T040.T040_M032_M_予備1 = drT040.M032_M_予備1
                End If

                If Not drT040.IsA011_名称Null Then
                    If drT040.A011_名称 IsNot Nothing Then
                        mRow_T000_T040.T040_A011_名称 = drT040.A011_名称
                    End If
                End If
                If Not drT040.IsA012_規格Null Then
                    If drT040.A012_規格 IsNot Nothing Then
                        mRow_T000_T040.T040_A012_規格 = drT040.A012_規格
                    End If
                End If


                If Not drT040.IsA013_備考Null Then
                    mRow_T000_T040.T040_A013_備考 = drT040.A013_備考
                End If

                If Not drT040.IsA014_単位Null Then
                    mRow_T000_T040.T040_A014_単位 = drT040.A014_単位
                End If

                If Not drT040.IsA015_キーワード_経費明細_最低制限価格_調整変数Null Then
                    mRow_T000_T040.T040_A015_キーワード_経費明細_最低制限価格_調整変数 = drT040.A015_キーワード_経費明細_最低制限価格_調整変数
                End If

                If Not drT040.IsA016_明細備考Null Then
                    mRow_T000_T040.T040_A016_明細備考 = drT040.A016_明細備考
                End If

                If Not drT040.IsA018_施工箇所_メモNull Then
                    mRow_T000_T040.T040_A018_施工箇所_メモ = drT040.A018_施工箇所_メモ
                End If

                If Not drT040.IsA019_施工方法等Null Then
                    mRow_T000_T040.T040_A019_施工方法等 = drT040.A019_施工方法等
                End If


                If Not drT040.IsD010_更新日Null Then
                    mRow_T000_T040.T040_D010_更新日 = drT040.D010_更新日
                End If

                ' These columns are read without an IsNull check. A DBNull here throws, the row is
                ' logged, and neither it nor its children are added.
                mRow_T000_T040.T040_C010_数量 = New System.Nullable(Of System.Decimal)(drT040.C010_数量)
                mRow_T000_T040.T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = New System.Nullable(Of System.Decimal)(drT040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる)
                mRow_T000_T040.T040_C012_金額 = New System.Nullable(Of System.Decimal)(drT040.C012_金額)
                mRow_T000_T040.T040_C020_係数 = New System.Nullable(Of Decimal)(drT040.C020_係数)

                mRow_T000_T040.T040_I010_被系 = New System.Nullable(Of System.Int16)(drT040.I010_被系)
                mRow_T000_T040.T040_I011_集計 = New System.Nullable(Of System.Int16)(drT040.I011_集計)

                If Not drT040.IsM032_M_予備1Null Then
                    mRow_T000_T040.T040_M032_M_予備1 = drT040.M032_M_予備1
                End If

                If Not drT040.IsM033_労務費一括割増Null Then
                    mRow_T000_T040.T040_M033_労務費一括割増 = drT040.M033_労務費一括割増

                End If

                If Not drT040.IsA040_明細ユーザー集計区分Null Then
                    mRow_T000_T040.T040_A040_明細ユーザー集計区分 = drT040.A040_明細ユーザー集計区分
                End If

                If Not drT040.IsM900_M_予備2Null Then
                    mRow_T000_T040.T040_M900_M_予備2 = drT040.M900_M_予備2
                End If

                'INotifyPropertyChanged「プロパティが変わったという情報イベント」
                AddHandler mRow_T000_T040.PropertyChanged, AddressOf Me.row_T000_T040_PropertyChanged

                ' The row is appended before its children are visited, which gives a depth-first
                ' pre-order list.
                lstT000_T040.Add(mRow_T000_T040)

                ' This row's カウントNo becomes the parent part of the key used to find its children.
                strT000Index = String.Concat(intL001.ToString(New String("0"c, 10)), vbCr, intL002.ToString(New String("0"c, 10)))
                If Me._dicL002_T000_L001_L004_L003.ContainsKey(strT000Index) Then
                    sdic = CType(Me._dicL002_T000_L001_L004_L003(strT000Index), SortedDictionary(Of String, Integer))
                    For Each strKey As String In sdic.Keys
                        intL0022 = sdic(strKey)
                        ' The recursive calls' return values are ignored. A failing child is
                        ' logged by its own call, and its siblings are still visited.
                        Me.GetList_T000_T040Sub(lstT000_T040, intL001, intL0022)
                    Next
                End If
            End If
            ' Also returned when no T040 row matched, in which case nothing was added.
            Return True

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Builds tree items straight from the list. The ID is the カウントNo, the parent ID is the parent
    ''' No, the line is the 設計書階層行, the text is the 名称, and the list row itself becomes the item.
    ''' </summary>
    Public Function GetTree_T000_T040() As Boolean

        Try

            ' .Value on the T000 nullables throws for a list row that has no T000 part. Because
            ' the query is deferred, that happens when it is enumerated, not inside this Try.
            Dim tvmAll As IEnumerable(Of TreeView_Model) =
                From a In Me._lstT000_T040
                Select New TreeView_Model("0", CType(a.T000_L002_設計書階層カウントNo.Value, String), CType(a.T000_L004_設計書階層親No.Value, String),
                                          a.T000_L003_設計書階層行.Value, 0, False, a.T040_A011_名称, a, True, "")

            ' Keeps the items whose _ID equals 10, orders them by line, and rebuilds each one with
            ' the whole item list passed in. As a deferred query, it re-runs and creates new
            ' TreeView_Model objects each time _tvmT000_T040 is enumerated.
            Me._tvmT000_T040 =
             From c In tvmAll Where CBool(c._ID = 10)
             Order By c._Line
             Select New TreeView_Model("0", c._ID, c._ParentID, c._Line, c._Level, c._Expand, c._Text, c._Item, tvmAll.ToList, c._Visible, "")

            Return True

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Builds the tree from fixed カウントNo pairs, all added under node 0. For n from 0 to 9, it adds
    ''' 10+n and then, when present, 20+n.
    ''' </summary>
    Public Function GetTree_T000_T040_2() As Boolean

        Try

            Dim tvm = New Cyokkou_TreeViewModel("0", "0", Me._lstT000_T040)
            Dim intL002 As Integer

            ' Example: list rows with カウントNos 10, 20, 11 and 13. At n=0 the loop adds 10 then 20,
            ' at n=1 it adds 11, and at n=2 it finds no 12 and stops, so 13 is left out.
            For intL002 = 0 To 9

                Dim intL0021 As Integer = 10 + intL002
                Dim row000 As Model.Row_T000_T040 = (From c In Me._lstT000_T040 Where CBool(c.T000_L002_設計書階層カウントNo = intL0021)).FirstOrDefault
                ' The first missing 1x number ends the loop.
                If row000 Is Nothing Then Exit For
                tvm.AddChild(0, row000)


                Dim intL0022 As Integer = 20 + intL002
                Dim row000SRC As Model.Row_T000_T040 = (From c In Me._lstT000_T040 Where CBool(c.T000_L002_設計書階層カウントNo = intL0022)).FirstOrDefault
                ' A 2x row is optional, and its absence does not stop the loop.
                If row000SRC IsNot Nothing Then tvm.AddChild(0, row000SRC)
            Next

            ' Stored before _tvmT000_T040 is set, so both refer to the same top node.
            ' T040_RowChanged later adds nodes through it.
            Me._TreeViewModel_Top = tvm
            Me._tvmT000_T040 = Me._TreeViewModel_Top.Children
            Return True
        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Asks about saving only when the DataSet has pending changes. Remove_DataSet_Sekkeisyo is
    ''' then called whether the user chose Yes or No. blnCancel is not assigned in this method.
    ''' </summary>
    Public Function Cyokkou_Close(ByRef blnCancel As Boolean) As Boolean

        Try
            ' HasChanges covers every table of the DataSet, not only T000 and T040.
            If Me._dsSekkeisyo.HasChanges = True Then

                ' On No nothing is written, and the removal below still runs.
                If MessageBox.Show("保存しますか？", "確認", MessageBoxButton.YesNo) = MessageBoxResult.Yes Then

                    Dim dm As Model.DataManager_Sekkeisyo = New Model.DataManager_Sekkeisyo(Me._strDataSet_Connection_Sekkeisyo)

                    dm.Update(Me._dsSekkeisyo)

                End If

            End If
            ' If dm.Update throws, this removal is skipped and False is returned.
            If New ViewModel_Sekkeisyo().Remove_DataSet_Sekkeisyo(Me._intDataSet_Sekkeisyo_No) = False Then

                Throw New ApplicationException("設計書データセットをクリアできませんでした。")

            End If
            Return True
        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False

        End Try

    End Function



    'Cyokkou
    Public Sub T000_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs)

        ' Casts the sender and row and checks the row state. Every branch is empty, so a T000
        ' column change leads to no further action here.
        Try
            Dim mSkData As New FenleTra.Common.ObraNex.DalviLin
            Dim mT031DataTable As Model.DataSet_Sekkeisyo.T031DataTable
            'Cyokkou
            Dim mT000DataTable As Model.DataSet_Sekkeisyo.T000DataTable
            Dim mT040DataTable As Model.DataSet_Sekkeisyo.T040DataTable
            'Cyokkou
            Dim drT000 As Model.DataSet_Sekkeisyo.T000Row
            Dim drT040 As Model.DataSet_Sekkeisyo.T040Row

            Dim colEvent As DataColumn


            mT031DataTable = Nothing

            'Cyokkou
            mT000DataTable = TryCast(sender, Model.DataSet_Sekkeisyo.T000DataTable)
            mT040DataTable = New Model.DataSet_Sekkeisyo.T040DataTable


            drT000 = TryCast(e.Row, Model.DataSet_Sekkeisyo.T000Row)
            drT040 = Nothing

            colEvent = e.Column

            ' Detached rows are ones created by NewRow but not yet added to the table.
            Select Case drT000.RowState
                Case DataRowState.Detached

                Case Else
                    Select Case colEvent.ColumnName
                        Case mT000DataTable.M900_M_予備1Column.ColumnName

                        Case Else

                    End Select

            End Select

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub
    'Cyokkou
    Public Sub T000_ColumnChanging(sender As Object, e As DataColumnChangeEventArgs)

        ' Empty handler, attached by the constructor.
        Try

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T000_RowChanged(sender As Object, e As DataRowChangeEventArgs)

        ' Indexes a newly added T000 row. Because of the flag set by T000_TableNewRow, only the
        ' first Added notification after NewRow registers the row.
        Try

            Dim drT000 As Model.DataSet_Sekkeisyo.T000Row

            Dim intL001, intL002 As Integer

            drT000 = TryCast(e.Row, Model.DataSet_Sekkeisyo.T000Row)

            ' Later RowChanged events for rows in other states fall to the empty Case Else.
            Select Case drT000.RowState
                Case DataRowState.Added

                    If Me._blnT000_TableNewRow = True Then

                        Me._blnT000_TableNewRow = False

                        'search Index
                        intL002 = Me._dicIndex_T000_L001_L002.Count

                        ' The current index count is taken as the new row's position, which relies
                        ' on the row being appended at the table's end. With 25 rows indexed, the
                        ' new row gets position 25. The list and tree are updated for T040 rows,
                        ' in T040_RowChanged, not here.
                        Me.GetDic_T000(drT000, intL002)

                    End If

                Case Else

            End Select

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub
    'Cyokkou
    Public Sub T000_RowChanging(sender As Object, e As DataRowChangeEventArgs)

        ' Empty handler, attached by the constructor.
        Try

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T000_RowDeleted(sender As Object, e As DataRowChangeEventArgs)

        ' Empty handler, attached by the constructor.
        Try


        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub
    'Cyokkou
    Public Sub T000_RowDeleting(sender As Object, e As DataRowChangeEventArgs)

        ' Runs before the row is removed, while its key values can still be read.
        Try
            Dim drT000 As Model.DataSet_Sekkeisyo.T000Row = TryCast(e.Row, Model.DataSet_Sekkeisyo.T000Row)
            ' Matches the T000 row against the T040 keys of the list rows. First throws when no
            ' list row matches, and that exception is only logged.
            Dim rowT000T040 = (From c In Me._lstT000_T040 Where c.T040_L000_設計書No = drT000.L000_設計書No AndAlso c.T040_L001_積算No = drT000.L001_設計書階層積算No AndAlso
                               c.T040_L002_階層ID = drT000.L002_設計書階層カウントNo).First
            Me._lstT000_T040.Remove(rowT000T040)
        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub
    'Cyokkou
    Public Sub T000_TableNewRow(sender As Object, e As DataTableNewRowEventArgs)

        ' Records that NewRow was called, so the next Added RowChanged registers the row; see
        ' _blnT000_TableNewRow.
        Try

            Me._blnT000_TableNewRow = True

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T040_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs)

        ' Reacts to single column edits on a T040 row. Value columns are mirrored into the
        ' matching list row and recalculations are started. S030 changes feed the property text,
        ' the parent comparison and linked rows.
        Try
            Dim mSkData As New FenleTra.Common.ObraNex.DalviLin
            Dim value As String = Nothing
            Dim mT040DataTable As Model.DataSet_Sekkeisyo.T040DataTable
            Dim drT040 As Model.DataSet_Sekkeisyo.T040Row
            Dim colEvent As DataColumn
            Dim strIndex, strPro As String
            Dim strProperty, strHead4 As String
            Dim intL000, intL001, intL002, intParent As Integer

            mT040DataTable = TryCast(sender, Model.DataSet_Sekkeisyo.T040DataTable)
            drT040 = TryCast(e.Row, Model.DataSet_Sekkeisyo.T040Row)
            colEvent = e.Column
            strProperty = Nothing
            strHead4 = Nothing
            ' Detached rows, created but not yet added, are ignored.
            Select Case drT040.RowState
                Case DataRowState.Detached

                Case Else
                    Select Case colEvent.ColumnName
                        Case mT040DataTable.A014_単位Column.ColumnName
                            ' Each list row mirrors one T040 row. A row with no list entry gives
                            ' Nothing, and only the list update is skipped.
                            Dim objT000T040 = (From c In Me._lstT000_T040 Where c.T040_L000_設計書No = drT040.L000_設計書No AndAlso c.T040_L001_積算No = drT040.L001_積算No AndAlso
                               c.T040_L002_階層ID = drT040.L002_階層ID).FirstOrDefault
                            If objT000T040 IsNot Nothing Then
                                objT000T040.T040_A014_単位 = drT040.A014_単位
                            End If
                        ' Mirroring sets the list row's property, which raises PropertyChanged.
                        ' row_T000_T040_PropertyChanged writes back only when _blnSpreadGrid_Edit
                        ' is set, so this path does not loop.
                        Case mT040DataTable.C010_数量Column.ColumnName
                            Dim objT000T040 = (From c In Me._lstT000_T040 Where c.T040_L000_設計書No = drT040.L000_設計書No AndAlso c.T040_L001_積算No = drT040.L001_積算No AndAlso
                         c.T040_L002_階層ID = drT040.L002_階層ID).FirstOrDefault
                            If objT000T040 IsNot Nothing Then
                                objT000T040.T040_C010_数量 = drT040.C010_数量
                            End If
                            ' The three values are passed to Calc_SuuRyou_Tanka_Kingaku, and the
                            ' empty If discards its Boolean result.
                            If Me.Calc_SuuRyou_Tanka_Kingaku(drT040.C010_数量, drT040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる, drT040.C012_金額) = True Then
                            End If
                        Case mT040DataTable.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になるColumn.ColumnName
                            Dim objT000T040 = (From c In Me._lstT000_T040 Where c.T040_L000_設計書No = drT040.L000_設計書No AndAlso c.T040_L001_積算No = drT040.L001_積算No AndAlso
                         c.T040_L002_階層ID = drT040.L002_階層ID).FirstOrDefault
                            If objT000T040 IsNot Nothing Then
                                objT000T040.T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = drT040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる
                            End If
                            If Me.Calc_SuuRyou_Tanka_Kingaku(drT040.C010_数量, drT040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる, drT040.C012_金額) = True Then
                            End If
                        ' An amount change is mirrored first. Then, when
                        ' _blnCalc_Goukei_Kingaku_Event is set, Calc_Goukei_Kingaku runs for this
                        ' row's parent.
                        Case mT040DataTable.C012_金額Column.ColumnName
                            Dim objT000T040 = (From c In Me._lstT000_T040 Where c.T040_L000_設計書No = drT040.L000_設計書No AndAlso c.T040_L001_積算No = drT040.L001_積算No AndAlso
                         c.T040_L002_階層ID = drT040.L002_階層ID).FirstOrDefault
                            If objT000T040 IsNot Nothing Then
                                objT000T040.T040_C012_金額 = drT040.C012_金額
                            End If
                            '明細合計金額
                            If Me._blnCalc_Goukei_Kingaku_Event = True Then
                                'DataSet Find T040
                                strIndex = drT040.L001_積算No.ToString(New String("0"c, 10))
                                ' The parent No comes from _dicL004 by the padded key. AndAlso
                                ' checks ContainsKey first, so an unindexed row skips the call
                                ' instead of throwing.
                                strIndex = String.Concat(strIndex, vbCr, drT040.L002_階層ID.ToString(New String("0"c, 10)))
                                'DataSet Find T000
                                If Me._dicL004_T000_L001_L002.ContainsKey(strIndex) AndAlso
                                    Me.Calc_Goukei_Kingaku(drT040.L001_積算No, Me._dicL004_T000_L001_L002(strIndex)) = True Then
                                End If
                            End If
                        ' C013 and C014 both feed Calc_Santei_Taniatari_Kingaku together with
                        ' C011, and its result is discarded.
                        Case mT040DataTable.C013_表題数量_経費明細_最低制限価格_調整率Column.ColumnName
                            If Me.Calc_Santei_Taniatari_Kingaku(drT040.C013_表題数量_経費明細_最低制限価格_調整率, drT040.C014_表題合計_経費明細_最低制限価格_調整金額, drT040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる) = True Then
                            End If
                        Case mT040DataTable.C014_表題合計_経費明細_最低制限価格_調整金額Column.ColumnName
                            If Me.Calc_Santei_Taniatari_Kingaku(drT040.C013_表題数量_経費明細_最低制限価格_調整率, drT040.C014_表題合計_経費明細_最低制限価格_調整金額, drT040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる) = True Then
                            End If
                        ' VB Case clauses do not fall through, so M033 and S010 changes match
                        ' these empty cases and do nothing. Only S030 reaches the block below.
                        Case mT040DataTable.M033_労務費一括割増Column.ColumnName
                        Case mT040DataTable.S010_率掛処理_PercentColumn.ColumnName
                        Case mT040DataTable.S030_率掛処理_材料Column.ColumnName
                            '"S030_..."->"S030"
                            strHead4 = colEvent.ColumnName.Substring(0, 4)
                            '親の値と比較
                            intL000 = drT040.L001_積算No
                            ' Despite their names, intL000 holds 積算No, intL001 holds the 階層ID and,
                            ' below, intL002 holds the 引用ID (L005).
                            intL001 = drT040.L002_階層ID
                            strIndex = String.Concat(intL000.ToString(New String("0"c, 10)), vbCr, intL001.ToString(New String("0"c, 10)))
                            ' Indexed without ContainsKey, so an unindexed row throws
                            ' KeyNotFoundException, which is logged and skips the rest.
                            intParent = Me._dicL004_T000_L001_L002(strIndex)
                            intL002 = Me._dicL005_T000_L001_L002(strIndex)
                            ' The parent No is passed twice, and value begins as Nothing. The
                            ' row's own S030 text replaces value only when the lookup returns True
                            ' and value is "_". A Nothing string compares as empty, so Nothing
                            ' never equals "_".
                            If Me.Parent_Property_Get_Value(intL000, intParent, intParent, strHead4, value) = True AndAlso value = "_" Then
                                value = drT040.S030_率掛処理_材料.ToString
                            End If
                            '空白値は無視する。
                            '【】<Sekkeisyo><Table:T040>率掛処理プロパティ変更
                            If value IsNot Nothing Then '"_"=空白, 
                                ' The current property text for this row, which is Nothing until
                                ' the first PrmSet.
                                strProperty = Me._dicProperty_T040_L001_L002(strIndex)
                                Me._dicProperty_T040_L001_L002(strIndex) = mSkData.PrmSet(strProperty, String.Concat(strHead4, "=", value))
                                Me.Property_Changed(intL000, intL001, intParent, drT040, strHead4, value)
                            End If
                            'データ変更時「引用：表示形式引継」
                            If Me._blnLink_Change_Event Then
                                ' Passes the 引用ID so Link_Change receives this row's link value.
                                ' It is given the row's own S030 text, not value.
                                Me.Link_Change(intL000, intL001, intL002, strHead4, drT040.S030_率掛処理_材料.ToString)
                            End If
                    End Select

            End Select

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T040_ColumnChanging(sender As Object, e As DataColumnChangeEventArgs)

        ' Empty handler, attached by the constructor.
        Try


        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T040_RowChanged(sender As Object, e As DataRowChangeEventArgs)

        ' Indexes a newly added T040 row, then adds it to the list and then to the tree.
        Try

            Dim drT040 As Model.DataSet_Sekkeisyo.T040Row

            Dim intL001, intL002 As Integer

            drT040 = TryCast(e.Row, Model.DataSet_Sekkeisyo.T040Row)

            ' Handles Added rows only; other states fall to the empty Case Else.
            Select Case drT040.RowState
                Case DataRowState.Added

                    ' Set by T040_TableNewRow and cleared at once, so later edits of the
                    ' still-Added row do not add it again.
                    If Me._blnT040_TableNewRow = True Then

                        Me._blnT040_TableNewRow = False

                        'search Index
                        intL002 = Me._dicIndex_T040_L001_L002.Count

                        ' Must run before GetList_T000_T040Sub, which finds the T040 row through
                        ' _dicIndex_T040_L001_L002. The position is the current count, which
                        ' assumes the row was appended.
                        Me.GetDic_T040(drT040, intL002)

                        ' The T040 row's 積算No/階層ID serve as the T000 key, so the matching T000 row
                        ' must already be indexed for the list row to carry T000 values. The
                        ' entry, and any indexed children, go to the end of the list.
                        Dim bln As Boolean = Me.GetList_T000_T040Sub(Me._lstT000_T040, drT040.L001_積算No, drT040.L002_階層ID)
                        If bln Then
                            ' Fetches the list row just added for this key pair by searching
                            ' _lstT000_T040 for the first match.
                            Dim row As Model.Row_T000_T040 = CType(Me.GetRowT000T040From_lstT000_T040(drT040.L001_積算No, drT040.L002_階層ID), Model.Row_T000_T040)
                            ' Needs TreeViewModel_Top, which GetTree_T000_T040_2 sets. While it is
                            ' Nothing this call throws, and the error is logged after the list has
                            ' already been extended.
                            Me.TreeViewModel_Top.AddChildWithSeekTreeViewModel(0, row)
                            Me.TreeViewModel_Top.ExpendByRowT000T040(row)
                        End If

                    End If

                Case Else

            End Select

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T040_RowChanging(sender As Object, e As DataRowChangeEventArgs)

        ' Empty handler, attached by the constructor.
        Try

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T040_RowDeleted(sender As Object, e As DataRowChangeEventArgs)

        ' Empty handler, attached by the constructor.
        Try


        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub T040_RowDeleting(sender As Object, e As DataRowChangeEventArgs)

        ' Empty handler, attached by the constructor.
        Try


        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub
    'Cyokkou
    Public Sub T040_TableNewRow(sender As Object, e As DataTableNewRowEventArgs)

        ' Records that NewRow was called on T040, so the next Added RowChanged registers the row.
        Try

            Me._blnT040_TableNewRow = True


        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

    'Cyokkou
    Public Sub row_T000_T040_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)

        ' Pushes an edit made on a list row back into its T040 row.
        Try

            ' The gate is cleared before writing. The write raises T040_ColumnChanged, which sets
            ' the same list property again and re-enters this handler; with the gate closed, that
            ' re-entry does nothing.
            If Me._blnSpreadGrid_Edit = True Then
                Me._blnSpreadGrid_Edit = False

                Dim drT000_T040 As Model.Row_T000_T040 = TryCast(sender, Model.Row_T000_T040)
                ' Only properties whose names begin with "T040" map to T040 columns; T000
                ' properties are ignored.
                If e.PropertyName.StartsWith("T040") Then
                    ' Finds the row by its primary key. .Value throws if a key part is Nothing,
                    ' and that exception is logged.
                    Dim dr040 As Model.DataSet_Sekkeisyo.T040Row = Me._dsSekkeisyo.T040.FindByL000_設計書NoL001_積算NoL002_階層ID(drT000_T040.T040_L000_設計書No.Value, drT000_T040.T040_L001_積算No.Value, drT000_T040.T040_L002_階層ID.Value)
                    If dr040 IsNot Nothing Then
                        ' Four properties are written back; other T040 properties change only the
                        ' list row. C010 and C011 use .Value, so a list row holding Nothing there
                        ' throws and is logged.
                        Select Case e.PropertyName
                            Case "T040_A014_単位"
                                dr040.A014_単位 = drT000_T040.T040_A014_単位
                            Case "T040_C010_数量"
                                dr040.C010_数量 = drT000_T040.T040_C010_数量.Value
                            Case "T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる"
                                dr040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = drT000_T040.T040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる.Value
                            Case "T040_M033_労務費一括割増"
                                dr040.M033_労務費一括割増 = drT000_T040.T040_M033_労務費一括割増
                        End Select

                    End If
                End If
            End If

        Catch ex As Exception

            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)

        End Try

    End Sub

End Class
