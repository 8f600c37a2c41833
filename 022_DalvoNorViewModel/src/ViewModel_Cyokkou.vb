' Serves one numbered design dataset: the constructor fetches a typed DataSet and lookup
' dictionaries from application properties, and the methods work on a tree of rows keyed by L001
' and L002, each linked to the row above through _dicL004_T000_L001_L002.
' Parent_Property_Get_Value climbs that tree to resolve inherited settings held as name=value
' text, and it caches each answer on the row. Child_Property_Set_Value,
' Child_Property_Set_ValueSub and Property_Changed push rate settings down the tree. D and H rows
' recompute C011 and are registered by depth, so that Calc_Tumiage can total children into C014
' from the deepest level up. Errors are passed to three logging helpers.
Imports FenleTra
Imports System.Data.SqlClient
Imports System.Windows
Imports DalvoNor.Model
Imports DalvoNor.Model.DataSet_Sekkeisyo

Public Class ViewModel_Cyokkou
    Inherits FenleTra.ViewModel.ViewModel_Base

    ''' <summary>
    ''' Taken from the application property "variable"; TryCast leaves it Nothing when that property
    ''' is missing or holds another type, so no exception is raised at load time.
    ''' </summary>
    Public _Global_Variable As Global_Variable
    ''' <summary>
    ''' Filled by the numbered constructor from the first T030 row, and 0 when T030 has no rows. It
    ''' is passed as the design number to every ViewModel_Calc.Calc call in
    ''' Parent_Property_Get_Value.
    ''' </summary>
    Public _L000_設計No As Integer

    ''' <summary>
    ''' Starts True. Calc_Tumiage and the D/H branch of Property_Changed set it False while they
    ''' write totals and rates, and set it back to True when they finish normally. No code in this
    ''' class reads it.
    ''' </summary>
    Private __blnCalc_Goukei_Kingaku_Event As Boolean = True
    Public Property _blnCalc_Goukei_Kingaku_Event() As Boolean
        Get
            Return __blnCalc_Goukei_Kingaku_Event
        End Get
        Set(ByVal Value As Boolean)
            __blnCalc_Goukei_Kingaku_Event = Value
        End Set
    End Property

    ''' <summary>
    ''' Cleared while Link_Change copies a value to linked rows, and set again when the copy loop
    ''' ends normally.
    ''' </summary>
    Private __blnLink_Change_Event As Boolean = True
    Public Property _blnLink_Change_Event() As Boolean
        Get
            Return __blnLink_Change_Event
        End Get
        Set(ByVal Value As Boolean)
            __blnLink_Change_Event = Value
        End Set
    End Property

    ''' <summary>
    ''' Number of the design dataset. It is appended to every application property key read by the
    ''' second constructor; for example, 2 gives "dataset_sekkeisyo2".
    ''' </summary>
    Public _intDataSet_Sekkeisyo_No As Integer
    Public _strDataSet_Connection_Sekkeisyo As String
    Public _dsSekkeisyo As DalvoNor.Model.DataSet_Sekkeisyo
    Public _dicIndex_T031_L001 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Most keys below are two numbers, each formatted to ten digits and joined by vbCr: L001 5 and
    ''' L002 12 give "0000000005" &amp; vbCr &amp; "0000000012", and the zero-padding makes string
    ''' order follow numeric order. This dictionary maps a row's key to the L002 of the row above
    ''' it. A key with no entry has no parent, which ends the climbs in Parent_Property_Get_Lebel
    ''' and Add_DicIndex_T000_Label.
    ''' </summary>
    Public _dicL004_T000_L001_L002 As Dictionary(Of String, Integer)
    Public _dicL005_T000_L001_L002 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Maps L001 and an L005 value to a Dictionary(Of String, Integer) of the L002 numbers that
    ''' share it. Link_Change casts each value to exactly that type.
    ''' </summary>
    Public _dicL002_T000_L001_L005 As Dictionary(Of String, Object)
    ''' <summary>
    ''' Maps a parent key to a SortedDictionary(Of String, Integer) of its child L002 numbers.
    ''' Calc_Goukei_Kingaku and Child_Property_Set_Value both DirectCast to that exact type, so a
    ''' plain Dictionary stored here would fail the cast.
    ''' </summary>
    Public _dicL002_T000_L001_L004_L003 As Dictionary(Of String, Object)
    ''' <summary>
    ''' Gives the position in _dsSekkeisyo.T000 of the row for a key. Parent_Property_Get_Value
    ''' needs the key present here before it reads the row's own settings.
    ''' </summary>
    Public _dicIndex_T000_L001_L002 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Keyed by ten-digit L001, vbCr and an unpadded depth, such as "0000000005" &amp; vbCr &amp;
    ''' "2". Each value is a Dictionary(Of String, Integer) used as a list: its keys are "0", "1",
    ''' ... and its values are the L002 numbers registered at that depth.
    ''' </summary>
    Public _dicIndex_T000_L001_Lebel As Dictionary(Of String, Object)

    Public _dicIndex_T010_A000 As Dictionary(Of String, Integer)
    Public _dicIndex_T014_A000 As Dictionary(Of String, Integer)
    Public _dicIndex_T020_A000 As Dictionary(Of String, Integer)
    Public _dicIndex_T024_A000 As Dictionary(Of String, Integer)
    ''' <summary>
    ''' Gives the position of a row in _dsSekkeisyo.T040. The next dictionary holds the same row's
    ''' settings text, which PrmSet updates with "name=value" pairs and PrmGet reads by name.
    ''' </summary>
    Public _dicIndex_T040_L001_L002 As Dictionary(Of String, Integer)
    Public _dicProperty_T040_L001_L002 As Dictionary(Of String, String)
    ''' <summary>
    ''' Extends the row key with two more parts, I000 padded to five digits and L004 padded to ten,
    ''' for example "0000000005" &amp; vbCr &amp; "0000000012" &amp; vbCr &amp; "00005" &amp; vbCr
    ''' &amp; "0000000003". The value is a position in T041.
    ''' </summary>
    Public _dicIndex_T041_L001_L002_I000_L004 As Dictionary(Of String, Integer)
    Public _dicIndex_T042_L001_L002_I000_A001 As Dictionary(Of String, Integer)
    Public _dicIndex_T043_L001_L002_I000_L010_L003_L011 As Dictionary(Of String, Integer)

    Public _dicKisoTanka_Yuusenjyun_DataSet As Dictionary(Of String, Integer)
    Public _dicKisoTanka_Yuusenjyun_TankaName As Dictionary(Of String, Integer)
    Public _dicSonryouTanka_Yuusenjyun_DataSet As Dictionary(Of String, Integer)
    Public _dicSonryouTanka_Yuusenjyun_TankaName As Dictionary(Of String, Integer)

    Public _lstTankaSyurui As List(Of Model.Row_TankaSyurui)
    Public _lstTankaName As List(Of Model.Row_TankaName)

    ''' <summary>
    ''' Loads only the shared variable and the two unit-price lists. The dataset and dictionaries
    ''' stay Nothing, so the tree, property and total methods need the numbered constructor.
    ''' </summary>
    Public Sub New()
        _Global_Variable = TryCast(Windows.Application.Current.Properties("variable"), Global_Variable)
        _lstTankaSyurui = TryCast(Windows.Application.Current.Properties("lst_tankasyurui"), List(Of Model.Row_TankaSyurui))
        _lstTankaName = TryCast(Windows.Application.Current.Properties("lst_tankaname"), List(Of Model.Row_TankaName))

    End Sub

    ''' <summary>
    ''' Loads the dataset and its dictionaries from keys ending in the dataset number. The stored
    ''' objects are used by reference, so every Add, Clear or row write done here is seen by any
    ''' other holder of the same objects. A missing entry just leaves its field Nothing. A missing
    ''' dataset first fails at the T030 query, after the earlier fields are set.
    ''' </summary>
    Public Sub New(ByVal intDataSet_Sekkeisyo_No As Integer)
        _Global_Variable = TryCast(Windows.Application.Current.Properties("variable"), Global_Variable)
        _lstTankaSyurui = TryCast(Windows.Application.Current.Properties("lst_tankasyurui"), List(Of Model.Row_TankaSyurui))
        _lstTankaName = TryCast(Windows.Application.Current.Properties("lst_tankaname"), List(Of Model.Row_TankaName))

        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No
            _strDataSet_Connection_Sekkeisyo = TryCast(Windows.Application.Current.Properties("dataset_connection_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), String)
            _dsSekkeisyo = TryCast(Windows.Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), Model.DataSet_Sekkeisyo)
            _dicIndex_T031_L001 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t031_l001" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicIndex_T000_L001_L002 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t000_l001_l002" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicL004_T000_L001_L002 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_l004_t000_l001_l002" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicL005_T000_L001_L002 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_l005_t000_l001_l002" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicL002_T000_L001_L005 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_l002_t000_l001_l005" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Object))
            _dicL002_T000_L001_L004_L003 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_l002_t000_l001_l004_l003" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Object))
            _dicIndex_T000_L001_Lebel = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t000_l001_lebel" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Object))

            _dicIndex_T010_A000 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t010_a000" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicIndex_T014_A000 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t014_a000" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicIndex_T020_A000 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t020_a000" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicIndex_T024_A000 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t024_a000" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicIndex_T040_L001_L002 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t040_l001_l002" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicProperty_T040_L001_L002 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_property_t040_l001_l002" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, String))
            _dicIndex_T041_L001_L002_I000_L004 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t041_l001_l002_i000_l004" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicIndex_T042_L001_L002_I000_A001 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t042_l001_l002_i000_a001" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicIndex_T043_L001_L002_I000_L010_L003_L011 = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_index_t042_l001_l002_i000_l010_l003_l011" & _intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            _dicKisoTanka_Yuusenjyun_DataSet = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_kisotanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicKisoTanka_Yuusenjyun_TankaName = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_kisotanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicSonryouTanka_Yuusenjyun_DataSet = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_sonryoutanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))
            _dicSonryouTanka_Yuusenjyun_TankaName = TryCast(Windows.Application.Current.Properties("dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString), Dictionary(Of String, Integer))

            ' FirstOrDefault over Integer values yields 0 for an empty T030. An unset _dsSekkeisyo
            ' makes this line throw instead; the error is logged and _L000_設計No stays 0.
            _L000_設計No = (From r In _dsSekkeisyo.T030 Select r.L000_設計書No).FirstOrDefault
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Records intL002 under its depth in _dicIndex_T000_L001_Lebel, then does the same for the row
    ''' above it, and so on until a row has no parent. One call therefore registers the whole chain.
    ''' For example, row 30 under 20 under 10 adds 30 at depth 2, 20 at depth 1 and 10 at depth 0. A
    ''' row registered twice appears twice in its list and is simply totalled twice. Only
    ''' Clear_DicIndex_T000_L001_Label removes entries.
    ''' </summary>
    Public Function Add_DicIndex_T000_Label(ByVal intL001 As Integer, ByVal intL002 As Integer) As Boolean
        Try
            ' intLebel starts at 0 and goes ByRef to Parent_Property_Get_Lebel, which adds to it
            ' rather than setting it. It must therefore start at 0.
            Dim intLebel As Integer
            Dim strKey As String
            If Parent_Property_Get_Lebel(intL001, intL002, intLebel) Then
                ' The depth part is not padded: depth 2 under L001 5 gives "0000000005" & vbCr &
                ' "2".
                strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intLebel.ToString
                If _dicIndex_T000_L001_Lebel.ContainsKey(strKey) Then
                    Dim dicWork_T000_L001_Label As Dictionary(Of String, Integer) = DirectCast(_dicIndex_T000_L001_Lebel(strKey), Dictionary(Of String, Integer))
                    ' Using the current Count as the key makes the inner dictionary an append-only
                    ' list: the first entry gets "0" and the second gets "1".
                    dicWork_T000_L001_Label.Add(dicWork_T000_L001_Label.Count.ToString, intL002)
                    _dicIndex_T000_L001_Lebel(strKey) = dicWork_T000_L001_Label
                Else
                    Dim dicWork_T000_L001_Label As New Dictionary(Of String, Integer)
                    dicWork_T000_L001_Label.Add(dicWork_T000_L001_Label.Count.ToString, intL002)
                    _dicIndex_T000_L001_Lebel.Add(strKey, dicWork_T000_L001_Label)
                End If
            End If

            ' Climbs one step. The row above is registered at its own, one smaller, depth by the
            ' recursive call, and the climb stops at a row with no entry in
            ' _dicL004_T000_L001_L002.
            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10))
            If _dicL004_T000_L001_L002.ContainsKey(strKey) Then
                Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                Add_DicIndex_T000_Label(intL001, intL004)
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Empties the shared depth index in place. Because the dictionary object came from the
    ''' application properties, the empty index is what every holder of that reference sees
    ''' afterwards.
    ''' </summary>
    Public Function Clear_DicIndex_T000_L001_Label() As Boolean
        Try
            _dicIndex_T000_L001_Lebel.Clear()
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Produces a new L002 one above the largest L002 met while walking back through the T000
    ''' index. The smallest possible result is 10000. Each step takes the last key, in enumeration
    ''' order, that sorts below the current L001 bound and reads its T000 row. That row's L002 is a
    ''' candidate, and its L001 becomes the next bound. The walk ends when a row has L001 0. If no
    ''' key passes the filter, LastOrDefault gives Nothing, the lookup throws, and False is returned
    ''' with intL002 at 9999.
    ''' </summary>
    Public Function GetNew_L002(ByRef intL002 As Integer) As Boolean
        Try
            Dim start_time As Double = Microsoft.VisualBasic.DateAndTime.Timer
            ' The first bound is L001 1400000, padded to "0001400000". Every key is ten digits
            ' followed by vbCr and more, so a key sorts below this text exactly when its L001 part
            ' is below 1400000.
            Dim intSearchL001 As Integer = 1400000

            ' 9999 is the floor: if every L002 met is smaller, the result is 10000.
            intL002 = 9999
            ' The query is deferred, so LastOrDefault runs the filter over all keys again on each
            ' pass of the loop.
            Dim strListKV = From s As String In _dicIndex_T000_L001_L002.Keys Where s < intSearchL001.ToString(New String("0"c, 10))
            Do Until strListKV Is Nothing
                ' Dictionary enumeration order is not sorted, so this key is the last one
                ' enumerated, not necessarily the largest.
                Dim r As T000Row = _dsSekkeisyo.T000(_dicIndex_T000_L001_L002(strListKV.LastOrDefault))
                If intL002 < r.L002_設計書階層カウントNo Then
                    intL002 = r.L002_設計書階層カウントNo
                End If
                If r.L001_設計書階層積算No = 0 Then
                    Exit Do
                Else
                    strListKV = From s As String In _dicIndex_T000_L001_L002.Keys Where s < r.L001_設計書階層積算No.ToString(New String("0"c, 10))
                End If
            Loop

            ' Worked example: rows met with L002 10500 and 12000 give 12001.
            intL002 = intL002 + 1
            ' Timer counts seconds since midnight. The difference, shown to four decimals, is
            ' written with the final L002 to the log file and to Trace.
            _myFilelog.Append((Microsoft.VisualBasic.DateAndTime.Timer - start_time).ToString("0.0000") & "秒" & " 最終　L002=" & intL002.ToString & "　取得時間", EventLogEntryType.Information, 1) 'フォルダのLogファイルへ
            Trace.WriteLine((Microsoft.VisualBasic.DateAndTime.Timer - start_time).ToString("0.0000") & "秒" & " 最終　L002=" & intL002.ToString & "　取得時間")

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies a changed value to the other rows under the same L001 that share intL005, found
    ''' through _dicL002_T000_L001_L005. Only the S030 code is acted on: its text is parsed as
    ''' Single and written to S030 of each linked T040 row. An unparsable value leaves every row
    ''' unchanged. The M033 code and any other name do nothing, and rows without a T040 index entry
    ''' are skipped.
    ''' </summary>
    Public Sub Link_Change(ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal intL005 As Integer, ByVal strPropertyName As String, ByVal strValue As String)
        Try
            Dim dtT040 As New T040DataTable
            Dim strKey, strKey2 As String

            ' Cleared before any linked row is written, and set back after the loop.
            _blnLink_Change_Event = False

            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL005.ToString(New String("0"c, 10))
            If _dicL002_T000_L001_L005.ContainsKey(strKey) Then
                Dim dicL002 As Dictionary(Of String, Integer) = DirectCast(_dicL002_T000_L001_L005(strKey), Dictionary(Of String, Integer))
                For Each strL002 As String In dicL002.Keys
                    ' The row that raised the change is skipped, so it is not written onto itself.
                    If dicL002(strL002) <> intL002 Then
                        '  属性変更の同期処理をする
                        strKey2 = intL001.ToString(New String("0"c, 10)) & vbCr & dicL002(strL002).ToString(New String("0"c, 10))

                        Dim r As T040Row = Nothing
                        ' r stays Nothing when the linked L002 has no T040 row, which skips that
                        ' row.
                        If _dicIndex_T040_L001_L002.ContainsKey(strKey2) Then r = _dsSekkeisyo.T040(_dicIndex_T040_L001_L002(strKey2))
                        If r IsNot Nothing Then
                            ' Case labels are the first four characters of T040 column names, so
                            ' strPropertyName must arrive in that short form to match.
                            Select Case strPropertyName
                                Case dtT040.M033_労務費一括割増Column.ColumnName.Substring(0, 4)
                                Case dtT040.S030_率掛処理_材料Column.ColumnName.Substring(0, 4)
                                    Dim fltValue As Single
                                    If Single.TryParse(strValue, fltValue) Then
                                        r.S030_率掛処理_材料 = fltValue
                                    End If
                            End Select
                        End If
                    End If
                Next
            End If

            _blnLink_Change_Event = True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Sums C012 over the child rows of intL004 listed in _dicL002_T000_L001_L004_L003, in sorted
    ''' key order, and writes the sum into C014 of intL004's own T040 row. Children without a T040
    ''' row add nothing. With no child list, the sum is 0 and C014 is still overwritten with 0. With
    ''' no T040 row for intL004, nothing is written. Example: children with C012 100 and 250 give
    ''' C014 350.
    ''' </summary>
    Public Function Calc_Goukei_Kingaku(ByVal intL001 As Integer, ByVal intL004 As Integer) As Boolean
        Try
            Dim strKey As String
            Dim intL002 As Integer
            Dim Goukei_Kingaku As Decimal = 0
            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL004.ToString(New String("0"c, 10))
            If _dicL002_T000_L001_L004_L003.ContainsKey(strKey) Then
                Dim dicL002 As SortedDictionary(Of String, Integer) = DirectCast(_dicL002_T000_L001_L004_L003(strKey), SortedDictionary(Of String, Integer))
                For Each sKey As String In dicL002.Keys
                    intL002 = dicL002(sKey)
                    strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10))
                    If _dicIndex_T040_L001_L002.ContainsKey(strKey) Then
                        Dim rT040 As T040Row = _dsSekkeisyo.T040(_dicIndex_T040_L001_L002(strKey))
                        Goukei_Kingaku += rT040.C012_金額
                    End If
                Next
            End If

            ' strKey was reused for each child in the loop, so it is rebuilt for the parent row
            ' before the write.
            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL004.ToString(New String("0"c, 10))
            If _dicIndex_T040_L001_L002.ContainsKey(strKey) Then
                Dim rT040 As T040Row = _dsSekkeisyo.T040(_dicIndex_T040_L001_L002(strKey))
                ' Assigns rather than adds, so repeating the call for the same row gives the same
                ' C014.
                rT040.C014_表題合計_経費明細_最低制限価格_調整金額 = Goukei_Kingaku
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Unit amount = total / quantity. A zero quantity gives 0 instead of a DivideByZeroException.
    ''' Example: total 1000 over quantity 4 gives 250.
    ''' </summary>
    Public Function Calc_Santei_Taniatari_Kingaku(ByVal decSanteiSuuRyou As Decimal, ByVal decGoukeiKingaku As Decimal, ByRef decTaniatariKingaku As Decimal) As Boolean
        Try
            '金額の計算(算定数量と合計金額より単位当り金額を算出します)
            If decSanteiSuuRyou = 0 Then
                decTaniatariKingaku = 0
            Else
                decTaniatariKingaku = decGoukeiKingaku / decSanteiSuuRyou
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Amount = quantity × unit price, e.g. 3 × 1200 = 3600. A Decimal overflow is caught and
    ''' returns False, and decKingaku keeps its previous value.
    ''' </summary>
    Public Function Calc_SuuRyou_Tanka_Kingaku(ByVal decSuuRyou As Decimal, ByVal decTanka As Decimal, ByRef decKingaku As Decimal) As Boolean
        Try
            '金額の計算
            decKingaku = decSuuRyou * decTanka

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recomputes C014 for every row registered in _dicIndex_T000_L001_Lebel under intL001, deepest
    ''' depth first and depth 0 last. The first loop counts up from 1 until a depth key is missing,
    ''' then steps back one. The second loop walks down and calls Calc_Goukei_Kingaku for each L002
    ''' in each depth list. Example: depths 0, 1 and 2 stop the count at 3, then 2, 1 and 0 are
    ''' processed. With only depths 0 and 2 present, the count stops at 1 and only depth 0 is
    ''' processed.
    ''' </summary>
    Public Function Calc_Tumiage(ByVal intL001 As Integer) As Boolean
        Try
            ' Cleared while the totals are written, and set back at the end of a normal run.
            _blnCalc_Goukei_Kingaku_Event = False

            Dim intLebel As Integer = 1
            Dim strKey As String
            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intLebel.ToString
            Do While _dicIndex_T000_L001_Lebel.ContainsKey(strKey)
                intLebel += 1
                strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intLebel.ToString
            Loop
            intLebel -= 1
            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intLebel.ToString

            ' Depth lists are only read, so running this again repeats the same totals until the
            ' index is cleared.
            Do While _dicIndex_T000_L001_Lebel.ContainsKey(strKey)
                Dim dicWork_T000_L001_Label As Dictionary(Of String, Integer) = DirectCast(_dicIndex_T000_L001_Lebel(strKey), Dictionary(Of String, Integer))
                For Each strKey_Lebel As String In dicWork_T000_L001_Label.Keys
                    Dim intL004 As Integer = dicWork_T000_L001_Label(strKey_Lebel)
                    ' The result of each Calc_Goukei_Kingaku call is not checked; a failed row is
                    ' logged there and the walk goes on.
                    Calc_Goukei_Kingaku(intL001, intL004)
                Next
                intLebel -= 1
                strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intLebel.ToString
            Loop

            _blnCalc_Goukei_Kingaku_Event = True
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Computes a rate-based unit amount, C014 × rate / 100, with the rate read from the settings
    ''' text strM900_M_予備1, and only when shtI011_集計 is 0. I051 empty or "1" enables it. I052 "1"
    ''' then takes the rate from S010, and I052 "2" takes it from S030 to S035, chosen by shtI020
    ''' from 0 to 5. In every other case no rate is chosen, the output keeps the caller's value, and
    ''' True is still returned. Example: C014 20000 with rate "15" gives 3000.
    ''' </summary>
    Public Function Calc_Ritugake_Kingaku(ByVal decC014_表題合計_経費明細_最低制限価格_調整金額 As Decimal,
                                          ByVal shtI011_集計 As Short,
                                          ByVal shtI020_集計区分_材料費_労務費_経費_損料_市場単価 As Short,
                                          ByVal strM900_M_予備1 As String,
                                          ByRef decC011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる As Decimal) As Boolean
        Try
            Dim MSDn As New FenleTra.Common.ObraNex.DalviLin
            Dim dtT040 As New T040DataTable

            If shtI011_集計 = 0 Then
                Dim strAAA As String
                Dim strRitugake As String = Nothing
                ' Each PrmGet key is the first four characters of a T040 column name.
                strAAA = MSDn.PrmGet(strM900_M_予備1, dtT040.I051_率掛処理_明細の設定_対象にする_対象にしないColumn.ColumnName.Substring(0, 4))

                ' Case = "" is the short form of Case Is = "", so these labels are plain equality
                ' tests.
                Select Case strAAA
                    Case = "", "1"
                        Select Case MSDn.PrmGet(strM900_M_予備1, dtT040.I052_率掛処理区分Column.ColumnName.Substring(0, 4))
                            Case = ""
                            Case = "1"
                                '％算定
                                strRitugake = MSDn.PrmGet(strM900_M_予備1, dtT040.S010_率掛処理_PercentColumn.ColumnName.Substring(0, 4))
                            Case = "2"
                                '金額算定
                                Select Case shtI020_集計区分_材料費_労務費_経費_損料_市場単価
                                    Case 0
                                        strRitugake = MSDn.PrmGet(strM900_M_予備1, dtT040.S030_率掛処理_材料Column.ColumnName.Substring(0, 4))
                                    Case 1
                                        strRitugake = MSDn.PrmGet(strM900_M_予備1, dtT040.S031_率掛処理_労務費Column.ColumnName.Substring(0, 4))
                                    Case 2
                                        strRitugake = MSDn.PrmGet(strM900_M_予備1, dtT040.S032_率掛処理_経費Column.ColumnName.Substring(0, 4))
                                    Case 3
                                        strRitugake = MSDn.PrmGet(strM900_M_予備1, dtT040.S033_率掛処理_損料Column.ColumnName.Substring(0, 4))
                                    Case 4
                                        strRitugake = MSDn.PrmGet(strM900_M_予備1, dtT040.S034_率掛処理_市場単価Column.ColumnName.Substring(0, 4))
                                    Case 5
                                        strRitugake = MSDn.PrmGet(strM900_M_予備1, dtT040.S035_率掛処理_実行単価Column.ColumnName.Substring(0, 4))
                                End Select
                        End Select
                    Case = "2"
                End Select

                If Not strRitugake Is Nothing Then
                    Dim decRitugake As Decimal
                    ' An unparsable rate leaves decRitugake at 0, which gives a result of 0 rather
                    ' than an error.
                    Decimal.TryParse(strRitugake, decRitugake)

                    decC011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = decC014_表題合計_経費明細_最低制限価格_調整金額 * (decRitugake / 100)
                End If
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    Public Function Kihon_Property_Set() As Boolean
    End Function

    ''' <summary>
    ''' Pushes one setting from row intL002 to each child listed in _dicL002_T000_L001_L004_L003, in
    ''' sorted key order. Each child goes to Child_Property_Set_ValueSub as the second argument and
    ''' this row as the third, so inside that call the child is intL002 and this row is intL004.
    ''' Property_Changed calls back here for children of kind A, B, C or J, so the change spreads
    ''' down until rows with no child list. Results of the inner calls are not checked.
    ''' </summary>
    Public Function Child_Property_Set_Value(ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal strPropertyName As String, ByVal strValue As String) As Boolean
        Try
            Dim strKey As String

            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10))
            ' The row's own key addresses its child list here. Calc_Goukei_Kingaku reads the same
            ' dictionary with the parent key.
            If _dicL002_T000_L001_L004_L003.ContainsKey(strKey) Then
                Dim intL004 As Integer
                Dim dicL004 As SortedDictionary(Of String, Integer) = DirectCast(_dicL002_T000_L001_L004_L003(strKey), SortedDictionary(Of String, Integer))
                For Each sKey As String In dicL004.Keys
                    intL004 = dicL004(sKey)
                    Child_Property_Set_ValueSub(intL001, intL004, intL002, strPropertyName, strValue)
                Next
            End If
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes name=value into the settings text of row intL002, then lets Property_Changed react to
    ''' that row's kind. Only S010 and S030 to S035 are written. The M033 code and any other name
    ''' are ignored but still return True.
    ''' </summary>
    Public Function Child_Property_Set_ValueSub(ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal intL004 As Integer, ByVal strPropertyName As String, ByVal strValue As String) As Boolean
        Try
            Dim MSDn As New FenleTra.Common.ObraNex.DalviLin
            Dim dtT040 As New T040DataTable
            Dim strKey As String
            Dim strTargetDataTxt As String

            Select Case strPropertyName
                Case dtT040.M033_労務費一括割増Column.ColumnName.Substring(0, 4)

                Case dtT040.S010_率掛処理_PercentColumn.ColumnName.Substring(0, 4),
                     dtT040.S030_率掛処理_材料Column.ColumnName.Substring(0, 4),
                     dtT040.S031_率掛処理_労務費Column.ColumnName.Substring(0, 4),
                     dtT040.S032_率掛処理_経費Column.ColumnName.Substring(0, 4),
                     dtT040.S033_率掛処理_損料Column.ColumnName.Substring(0, 4),
                     dtT040.S034_率掛処理_市場単価Column.ColumnName.Substring(0, 4),
                     dtT040.S035_率掛処理_実行単価Column.ColumnName.Substring(0, 4)
                    strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10))
                    If _dicIndex_T040_L001_L002.ContainsKey(strKey) Then
                        ' If the row has a T040 index entry but no settings text, this indexer
                        ' throws. The Catch then returns False, and Property_Changed is not
                        ' reached.
                        strTargetDataTxt = _dicProperty_T040_L001_L002(strKey)
                        Dim rowT040 As T040Row = _dsSekkeisyo.T040(_dicIndex_T040_L001_L002(strKey))

                        ' The cached text is replaced, so a later Parent_Property_Get_Value on
                        ' this row finds the value here and does not climb to the parent.
                        _dicProperty_T040_L001_L002(strKey) = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)

                        ' intL004, the row the change came from, is passed on so that a D or H row
                        ' can register it for totalling.
                        Property_Changed(intL001, intL002, intL004, rowT040, strPropertyName, strValue)
                    End If
            End Select

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds to intLebel the number of rows above (intL001, intL002) by recursing up
    ''' _dicL004_T000_L001_L002 and adding 1 on the way back. The caller must pass 0, and a row with
    ''' no parent leaves it unchanged. Example: row 30 under 20 under 10 gives 2, row 20 gives 1,
    ''' and row 10 gives 0. The parent links must form no cycle, or the recursion never ends.
    ''' </summary>
    Public Function Parent_Property_Get_Lebel(ByVal intL001 As Integer, ByVal intL002 As Integer, ByRef intLebel As Integer) As Boolean
        Try
            Dim strKey As String = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10))

            If _dicL004_T000_L001_L002.ContainsKey(strKey) Then
                Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                If Parent_Property_Get_Lebel(intL001, intL004, intLebel) Then
                    intLebel += 1
                End If
            End If
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resolves setting strPropertyName for row (intL001, intL002). A non-empty value stored in the
    ''' row's settings text is returned as read. An empty value is filled from the row above by
    ''' recursion, under rules that depend on the setting. The answer is written back into the row's
    ''' text, so every row visited keeps its result and later calls stop there. intMoto travels up
    ''' unchanged and names the row the first call was made for.
    ''' </summary>
    Public Function Parent_Property_Get_Value(ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal intMoto As Integer, ByVal strPropertyName As String, ByRef strValue As String) As Boolean
        Try
            Dim MSDn As New FenleTra.Common.ObraNex.DalviLin
            Dim dtT040 As New T040DataTable
            Dim strKey As String

            strKey = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10))
            Dim strTargetDataTxt As String = Nothing
            ' And evaluates both sides. Both indexes must hold the key for the row's own settings
            ' to be read.
            If _dicIndex_T000_L001_L002.ContainsKey(strKey) And _dicIndex_T040_L001_L002.ContainsKey(strKey) Then
                Dim intT040Cnt As Integer = _dicIndex_T040_L001_L002(strKey)
                ' When the row has no settings text, strValue is left as passed and True is
                ' returned.
                If _dicProperty_T040_L001_L002.ContainsKey(strKey) Then
                    strTargetDataTxt = _dicProperty_T040_L001_L002(strKey)
                    strValue = MSDn.PrmGet(strTargetDataTxt, strPropertyName)
                    Select Case strPropertyName
                        ' For T007 and T008, the digits after the first character, 7 or 8, become
                        ' the I000 part of a T041 key.
                        Case "T007", "T008"
                            Dim ShortValue As Short
                            Dim strKeyA As String
                            Dim intL004 As Integer
                            If Short.TryParse(strPropertyName.Substring(1), ShortValue) Then
                                '477 L004値が存在する場合、それを採用する
                                Select Case strValue
                                    Case ""
                                        ' Looks for a T041 row on this row with that I000 and L004
                                        ' 0; T007 on row 12 of L001 5 gives "0000000005" & vbCr &
                                        ' "0000000012" & vbCr & "00007" & vbCr & "0000000000". If
                                        ' found, the answer is this row's own L002; otherwise it
                                        ' is the parent's answer. The result is the L002 of the
                                        ' nearest row upward that has such a T041 row.
                                        strKeyA = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10)) & vbCr & ShortValue.ToString(New String("0"c, 5)) & vbCr & (0).ToString(New String("0"c, 10))
                                        If _dicIndex_T041_L001_L002_I000_L004.ContainsKey(strKeyA) Then
                                            '自身に設定されていたら
                                            strValue = intL002.ToString
                                            strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                        Else
                                            ' A row with no parent link makes this lookup throw.
                                            ' That level returns False from its Catch, and the
                                            ' level below stores its text unchanged.
                                            intL004 = _dicL004_T000_L001_L002(strKey)
                                            If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                                strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                            End If
                                        End If
                                        _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                    ' A stored "_" or any other non-empty value is returned as
                                    ' read, without climbing.
                                    Case "_"
                                    Case Else
                                End Select
                            End If
                        ' M100: an empty value is taken from the parent. If the chain answers "_",
                        ' this row's own M100 column is used when not null; otherwise "_" is kept.
                        ' M150 below follows the same rule with its own column.
                        Case dtT040.M100_最優先基礎単価Column.ColumnName.Substring(0, 4)
                            Select Case strValue
                                Case ""
                                    Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                    If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                        Select Case strValue
                                            Case "_"
                                                If Not _dsSekkeisyo.T040(intT040Cnt).IsM100_最優先基礎単価Null Then
                                                    strValue = _dsSekkeisyo.T040(intT040Cnt).M100_最優先基礎単価
                                                End If
                                        End Select
                                        ' The answer, including a kept "_", is stored, so later
                                        ' calls on this row stop here.
                                        strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        Case dtT040.M150_最優先損料単価Column.ColumnName.Substring(0, 4)
                            Select Case strValue
                                Case ""
                                    Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                    If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                        Select Case strValue
                                            Case "_"
                                                If Not _dsSekkeisyo.T040(intT040Cnt).IsM150_最優先損料単価Null Then
                                                    strValue = _dsSekkeisyo.T040(intT040Cnt).M150_最優先損料単価
                                                End If
                                        End Select
                                        strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        ' M033: an empty value comes from this row's M033 column when that column
                        ' is neither null nor empty, after the value is passed through
                        ' ViewModel_Calc.Calc. A null or empty column defers to the parent. Unlike
                        ' M100, the row's own column is checked before the parent.
                        Case dtT040.M033_労務費一括割増Column.ColumnName.Substring(0, 4)
                            Select Case strValue
                                Case ""
                                    If _dsSekkeisyo.T040(intT040Cnt).IsM033_労務費一括割増Null Then
                                        Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                        If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                            strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                        End If
                                    Else
                                        Select Case _dsSekkeisyo.T040(intT040Cnt).M033_労務費一括割増
                                            Case ""
                                                Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                                If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                                    strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                                End If
                                            Case Else
                                                strValue = _dsSekkeisyo.T040(intT040Cnt).M033_労務費一括割増

                                                Dim objCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
                                                Dim strMath As String

                                                ' The text is updated only when Calc returns True.
                                                ' Otherwise it is stored back unchanged.
                                                If objCalc.Calc(100, 1, _L000_設計No, intL001, intL002, 0, "", _dsSekkeisyo.T040(intT040Cnt).D000_対象年月日, 0, strValue, strMath) Then
                                                    strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                                End If
                                        End Select
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        ' C030, C031 and C032 act as a group. If the row sets any one of them, the
                        ' row answers for all three and gives "0" for any that is null. Only a row
                        ' with all three null defers to the parent. Example: a row with only C031
                        ' set answers C030 with "0".
                        Case dtT040.C030_労務補正_時間外Column.ColumnName.Substring(0, 4)
                            Select Case strValue
                                Case ""
                                    If Not _dsSekkeisyo.T040(intT040Cnt).IsC030_労務補正_時間外Null Or Not _dsSekkeisyo.T040(intT040Cnt).IsC031_労務補正_深夜Null Or Not _dsSekkeisyo.T040(intT040Cnt).IsC032_労務補正_休日Null Then
                                        If Not _dsSekkeisyo.T040(intT040Cnt).IsC030_労務補正_時間外Null Then
                                            strValue = _dsSekkeisyo.T040(intT040Cnt).C030_労務補正_時間外.ToString
                                        Else
                                            strValue = "0"
                                        End If
                                        strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    Else
                                        Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                        If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                            strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                        End If
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        Case dtT040.C031_労務補正_深夜Column.ColumnName.Substring(0, 4)
                            Select Case strValue
                                Case ""
                                    If Not _dsSekkeisyo.T040(intT040Cnt).IsC030_労務補正_時間外Null Or Not _dsSekkeisyo.T040(intT040Cnt).IsC031_労務補正_深夜Null Or Not _dsSekkeisyo.T040(intT040Cnt).IsC032_労務補正_休日Null Then
                                        If Not _dsSekkeisyo.T040(intT040Cnt).IsC031_労務補正_深夜Null Then
                                            strValue = _dsSekkeisyo.T040(intT040Cnt).C031_労務補正_深夜.ToString
                                        Else
                                            strValue = "0"
                                        End If
                                        strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    Else
                                        Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                        If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                            strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                        End If
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        Case dtT040.C032_労務補正_休日Column.ColumnName.Substring(0, 4)
                            Select Case strValue
                                Case ""
                                    If Not _dsSekkeisyo.T040(intT040Cnt).IsC030_労務補正_時間外Null Or Not _dsSekkeisyo.T040(intT040Cnt).IsC031_労務補正_深夜Null Or Not _dsSekkeisyo.T040(intT040Cnt).IsC032_労務補正_休日Null Then
                                        If Not _dsSekkeisyo.T040(intT040Cnt).IsC032_労務補正_休日Null Then
                                            strValue = _dsSekkeisyo.T040(intT040Cnt).C032_労務補正_休日.ToString
                                        Else
                                            strValue = "0"
                                        End If
                                        strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    Else
                                        Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                        If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                            strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                        End If
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        ' For 5000 to 5003, 5006 and 5007, an empty value is taken from the
                        ' parent. When the chain answers "_", the row's own T041 data is used: the
                        ' digits after the first character give L004 (5003 gives 3) and I000 is 5,
                        ' as in "0000000005" & vbCr & "0000000012" & vbCr & "00005" & vbCr &
                        ' "0000000003". A non-null M010 becomes the value and is passed to
                        ' ViewModel_Calc.Calc.
                        Case "5000", "5001", "5002", "5003", "5006", "5007"
                            Dim ShortValue As Short = 5
                            Dim strKeyA As String
                            Select Case strValue
                                Case ""
                                    Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                    If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                        Select Case strValue
                                            Case "_"
                                                ' intL004 is reused: the parent's L002 it held is
                                                ' replaced by the number parsed from the property
                                                ' name.
                                                If Integer.TryParse(strPropertyName.Substring(1), intL004) Then
                                                    strKeyA = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10)) & vbCr & ShortValue.ToString(New String("0"c, 5)) & vbCr & intL004.ToString(New String("0"c, 10))
                                                    If _dicIndex_T041_L001_L002_I000_L004.ContainsKey(strKeyA) Then
                                                        Dim intT041Cnt As Integer = _dicIndex_T041_L001_L002_I000_L004(strKeyA)
                                                        If Not _dsSekkeisyo.T041(intT041Cnt).IsM010_データ4Null Then

                                                            strValue = _dsSekkeisyo.T041(intT041Cnt).M010_データ4

                                                            Dim objCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
                                                            ' Calc's result is not checked and Nothing goes in
                                                            ' its last argument; strValue is stored as it stands
                                                            ' afterwards.
                                                            objCalc.Calc(100, 1, _L000_設計No, intL001, intL002, 0, "", _dsSekkeisyo.T040(intT040Cnt).D000_対象年月日, 0, strValue, Nothing)
                                                        End If
                                                    End If
                                                End If
                                        End Select
                                        strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        ' 5004 follows the 5000 rule and builds its key the same way. A006 changes
                        ' only the "_" case: for rows other than kind B, a "_" read at the row the
                        ' request started from is reported as "設定しない", and that text is not
                        ' stored.
                        Case "5004"
                            Dim ShortValue As Short = 5
                            Dim strA006_Wari As String = Nothing
                            Dim strKeyA As String
                            Dim intL004 As Integer
                            ' A null A006 leaves strA006_Wari Nothing, which compares unequal to
                            ' "B" and takes the second branch.
                            If Not _dsSekkeisyo.T040(intT040Cnt).IsA006_区分Null Then
                                strA006_Wari = _dsSekkeisyo.T040(intT040Cnt).A006_区分
                            End If
                            If strA006_Wari = "B" Then
                                Select Case strValue
                                    Case ""
                                        intL004 = _dicL004_T000_L001_L002(strKey)
                                        If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                            Select Case strValue
                                                Case "_"
                                                    If Integer.TryParse(strPropertyName.Substring(1), intL004) Then
                                                        strKeyA = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10)) & vbCr & ShortValue.ToString(New String("0"c, 5)) & vbCr & intL004.ToString(New String("0"c, 10))
                                                        If _dicIndex_T041_L001_L002_I000_L004.ContainsKey(strKeyA) Then
                                                            Dim intT041Cnt As Integer = _dicIndex_T041_L001_L002_I000_L004(strKeyA)
                                                            If Not _dsSekkeisyo.T041(intT041Cnt).IsM010_データ4Null Then
                                                                strValue = _dsSekkeisyo.T041(intT041Cnt).M010_データ4

                                                                Dim objCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
                                                                objCalc.Calc(100, 1, _L000_設計No, intL001, intL002, 0, "", _dsSekkeisyo.T040(intT040Cnt).D000_対象年月日, 0, strValue, Nothing)
                                                            End If
                                                        End If
                                                    End If
                                            End Select
                                            strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                        End If
                                        _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                    Case "_"
                                    Case Else
                                End Select
                            Else
                                Select Case strValue
                                    Case ""
                                        intL004 = _dicL004_T000_L001_L002(strKey)
                                        If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                            Select Case strValue
                                                Case "_"
                                                    If Integer.TryParse(strPropertyName.Substring(1), intL004) Then
                                                        strKeyA = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10)) & vbCr & ShortValue.ToString(New String("0"c, 5)) & vbCr & intL004.ToString(New String("0"c, 10))
                                                        If _dicIndex_T041_L001_L002_I000_L004.ContainsKey(strKeyA) Then
                                                            Dim intT041Cnt As Integer = _dicIndex_T041_L001_L002_I000_L004(strKeyA)
                                                            If Not _dsSekkeisyo.T041(intT041Cnt).IsM010_データ4Null Then
                                                                strValue = _dsSekkeisyo.T041(intT041Cnt).M010_データ4

                                                                Dim objCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
                                                                objCalc.Calc(100, 1, _L000_設計No, intL001, intL002, 0, "", _dsSekkeisyo.T040(intT040Cnt).D000_対象年月日, 0, strValue, Nothing)
                                                            End If
                                                        End If
                                                    End If
                                            End Select
                                            strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                        End If
                                        _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                    Case "_"
                                        ' Because intMoto reaches every level unchanged, this
                                        ' replacement applies only to the first row asked and
                                        ' never to the rows above it.
                                        If intL002 = intMoto Then
                                            strValue = "設定しない"
                                        End If
                                    Case Else
                                End Select
                            End If
                        ' 5005 and 5008 reverse the order. The row's own T041 data, with I000 5
                        ' and L004 5 or 8, is tried first, and the parent only when that leaves
                        ' strValue empty. The parent's return value is ignored, and whatever it
                        ' left in strValue is stored.
                        Case "5005", "5008"
                            Dim ShortValue As Short = 5
                            Dim intL004 As Integer
                            Dim strKeyA As String
                            Select Case strValue
                                Case ""
                                    ' Substring(1) drops the first character, so 5005 gives L004 5
                                    ' and 5008 gives 8.
                                    If Integer.TryParse(strPropertyName.Substring(1), intL004) Then
                                        strKeyA = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10)) & vbCr & ShortValue.ToString(New String("0"c, 5)) & vbCr & intL004.ToString(New String("0"c, 10))
                                        If _dicIndex_T041_L001_L002_I000_L004.ContainsKey(strKeyA) Then
                                            Dim intT041Cnt As Integer = _dicIndex_T041_L001_L002_I000_L004(strKeyA)
                                            If Not _dsSekkeisyo.T041(intT041Cnt).IsM010_データ4Null Then
                                                strValue = _dsSekkeisyo.T041(intT041Cnt).M010_データ4

                                                Dim objCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
                                                objCalc.Calc(100, 1, _L000_設計No, intL001, intL002, 0, "", _dsSekkeisyo.T040(intT040Cnt).D000_対象年月日, 0, strValue, Nothing)
                                            End If
                                        End If
                                    End If

                                    If String.IsNullOrEmpty(strValue) Then
                                        intL004 = _dicL004_T000_L001_L002(strKey)
                                        Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue)
                                    End If
                                    strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        ' 6000 to 6005 follow the 5000 rule with I000 6; for example, 6004 gives
                        ' L004 4.
                        Case "6000", "6001", "6002", "6003", "6004", "6005"
                            Dim ShortValue As Short = 6
                            Dim strKeyA As String
                            Select Case strValue
                                Case ""
                                    Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                    If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                        Select Case strValue
                                            Case "_"
                                                If Integer.TryParse(strPropertyName.Substring(1), intL004) Then
                                                    strKeyA = intL001.ToString(New String("0"c, 10)) & vbCr & intL002.ToString(New String("0"c, 10)) & vbCr & ShortValue.ToString(New String("0"c, 5)) & vbCr & intL004.ToString(New String("0"c, 10))
                                                    If _dicIndex_T041_L001_L002_I000_L004.ContainsKey(strKeyA) Then
                                                        Dim intT041Cnt As Integer = _dicIndex_T041_L001_L002_I000_L004(strKeyA)
                                                        If Not _dsSekkeisyo.T041(intT041Cnt).IsM010_データ4Null Then
                                                            strValue = _dsSekkeisyo.T041(intT041Cnt).M010_データ4

                                                            Dim objCalc As New ViewModel_Calc(_intDataSet_Sekkeisyo_No)
                                                            objCalc.Calc(100, 1, _L000_設計No, intL001, intL002, 0, "", _dsSekkeisyo.T040(intT040Cnt).D000_対象年月日, 0, strValue, Nothing)
                                                        End If
                                                    End If
                                                End If
                                        End Select
                                        strTargetDataTxt = MSDn.PrmSet(strTargetDataTxt, strPropertyName & "=" & strValue)
                                    End If
                                    _dicProperty_T040_L001_L002(strKey) = strTargetDataTxt
                                Case "_"
                                Case Else
                            End Select
                        ' For S010 and S030 to S035, VB's string = treats Nothing and "" as equal,
                        ' so a missing or empty entry is taken from the parent. The answer is not
                        ' written back to this row's text, so each call climbs again until a row
                        ' holds a value written by Child_Property_Set_ValueSub.
                        Case dtT040.S010_率掛処理_PercentColumn.ColumnName.Substring(0, 4),
                                dtT040.S030_率掛処理_材料Column.ColumnName.Substring(0, 4),
                                dtT040.S031_率掛処理_労務費Column.ColumnName.Substring(0, 4),
                                dtT040.S032_率掛処理_経費Column.ColumnName.Substring(0, 4),
                                dtT040.S033_率掛処理_損料Column.ColumnName.Substring(0, 4),
                                dtT040.S034_率掛処理_市場単価Column.ColumnName.Substring(0, 4),
                                dtT040.S035_率掛処理_実行単価Column.ColumnName.Substring(0, 4)
                            If MSDn.PrmGet(strTargetDataTxt, strPropertyName) = Nothing Then
                                Dim intL004 As Integer = _dicL004_T000_L001_L002(strKey)
                                If Parent_Property_Get_Value(intL001, intL004, intMoto, strPropertyName, strValue) Then
                                End If
                            Else
                                strValue = MSDn.PrmGet(strTargetDataTxt, strPropertyName)
                            End If
                    End Select
                End If
            Else
                If _dicProperty_T040_L001_L002.ContainsKey(strKey) Then
                    strTargetDataTxt = _dicProperty_T040_L001_L002(strKey)
                Else
                    strValue = "_"
                End If
            End If

            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reacts to a setting written on row intL002 according to the row's A006 kind. Kinds A, B, C
    ''' and J pass the same setting to their own children through Child_Property_Set_Value, which is
    ''' how a change spreads down the tree. Kinds D and H use the value as a factor: C011 becomes
    ''' C014 times the value, as Single. C014 20000 with "0.15" gives 3000, and with "15" gives
    ''' 300000, since no division by 100 happens here. Kinds E, I, M and any other do nothing.
    ''' </summary>
    Public Sub Property_Changed(ByVal intL001 As Integer, ByVal intL002 As Integer, ByVal intL004 As Integer, ByVal drT040 As T040Row, ByVal strPropertyName As String, ByVal strValue As String)
        Try
            Select Case drT040.A006_区分
                Case "A", "C"
                    If Child_Property_Set_Value(intL001, intL002, strPropertyName, strValue) Then
                    End If
                Case "B", "J"
                    If Child_Property_Set_Value(intL001, intL002, strPropertyName, strValue) Then
                    End If
                Case "D", "H"
                    Dim single_zouritu_C011 As Single
                    ' Cleared while C011 is written and the depth index is extended, and set again
                    ' afterwards.
                    _blnCalc_Goukei_Kingaku_Event = False
                    ' An unparsable value leaves C011 as it was, but the row above is still
                    ' registered below.
                    If Single.TryParse(strValue, single_zouritu_C011) Then  ''A004_率計上
                        drT040.C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC053_になる = Convert.ToSingle(drT040.C014_表題合計_経費明細_最低制限価格_調整金額) * single_zouritu_C011
                    End If

                    ' Registers intL004, the row the change came from, and every row above it in
                    ' the depth index, so a later Calc_Tumiage recomputes their C014 totals.
                    Add_DicIndex_T000_Label(intL001, intL004)

                    _blnCalc_Goukei_Kingaku_Event = True
                Case "E"
                Case "I"

                Case "M"

            End Select
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning) 'Windows イベントログへ
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning) 'フォルダのLogファイルへ
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning)
        End Try
    End Sub

End Class
