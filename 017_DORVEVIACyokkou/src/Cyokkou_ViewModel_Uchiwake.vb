''' <summary>
''' Adds breakdown line items to a design-document dataset that the application keeps in its shared
''' properties, extending the base breakdown view model. The constructor looks up that dataset and
''' its connection string by the given number and caches the first T030 design number.
''' AddNew_Uchiwake builds paired T000 and T040 rows, lets the inherited name lookup fill the T040
''' row, and adds both rows only if that lookup succeeds. Failures are logged to the event log, the
''' file log and the message display rather than thrown.
''' </summary>
Public Class Cyokkou_ViewModel_Uchiwake
    Inherits DalvoNor.ViewModel.ViewModel_Uchiwake

#Region "プロパティ"
    Public _L000_設計No As Integer
#End Region


#Region "コンストラクタ"
    Public Sub New(intDataSet_Sekkeisyo_No As Integer)
        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No
            ' The key is the prefix plus the number, so 3 gives "dataset_connection_sekkeisyo3";
            ' TryCast yields Nothing when the entry is not a String, and the dataset lookup below
            ' behaves the same way for its type.
            _strDataSet_Connection_Sekkeisyo = TryCast(System.Windows.Application.Current.Properties("dataset_connection_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), String)
            _dsSekkeisyo = TryCast(System.Windows.Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), DalvoNor.Model.DataSet_Sekkeisyo)

            ' When T030 has no rows, FirstOrDefault returns 0, so the design number stays 0
            ' instead of raising an error.
            _L000_設計No = (From c As DalvoNor.Model.DataSet_Sekkeisyo.T030Row In _dsSekkeisyo.T030 Select c.L000_設計書No).FirstOrDefault

        Catch ex As Exception
            ' Errors are only reported, so the object is still created with whatever fields were
            ' set before the failure.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub
#End Region


#Region "工種項目の追加"
    ''' <summary>
    ''' 工種項目の追加
    ''' </summary>
    ''' <param name="intL000">設計書No</param>
    ''' <param name="intL001">積算No</param>
    ''' <param name="intL002">階層順No</param>
    ''' <param name="intL003">階層行</param>
    ''' <param name="intL004">親No</param>
    ''' <param name="intL005">明細単価汎用ID</param>
    ''' <param name="strA001">名称</param>
    ''' <param name="strA006">内訳区分</param>
    ''' <param name="strA007">摘要</param>
    ''' <param name="strA008">摘要外書き「摘要」に内包される文字列は、帳票などには印刷されない。</param>
    ''' <returns></returns>
    Public Overloads Function AddNew_Uchiwake(intL000 As Integer, intL001 As Integer, intL002 As Integer, intL003 As Integer, intL004 As Integer, intL005 As Integer,
                                              strA001 As String, strA006 As String, strA007 As String, strA008 As String, dtmNendo As Date,
                                              intK003 As Integer, intK004 As Integer) As Boolean
        Dim blnRc As Boolean = Nothing

        Try
            ' Both rows start detached from their tables and share the design number, estimate
            ' number and level ID set below.
            Dim row0 As DalvoNor.Model.DataSet_Sekkeisyo.T000Row = _dsSekkeisyo.T000.NewT000Row
            Dim row40 As DalvoNor.Model.DataSet_Sekkeisyo.T040Row = _dsSekkeisyo.T040.NewT040Row

            row0.L000_設計書No = intL000
            row0.L001_設計書階層積算No = intL001
            row0.L002_設計書階層カウントNo = intL002
            row0.L004_設計書階層親No = intL004
            row0.L003_設計書階層行 = intL003
            row0.L005_設計書階引用ID = intL005

            row40.L000_設計書No = intL000
            row40.L001_積算No = intL001
            row40.L002_階層ID = intL002
            row40.A006_区分 = strA006

            Dim blnExist As Boolean = Nothing
            ' The lookup fills row40's name data for the given year; a failed call and a missing
            ' name each throw, so neither row reaches its table.
            If Get_Uchiwake_Meisyou(intL000, strA001, dtmNendo, row40, blnExist) Then
                If blnExist = False Then
                    Throw New ApplicationException("基礎単価名称がありません。")
                End If
            Else
                Throw New ApplicationException("基礎単価名称の取得に失敗しました。")
            End If

            _dsSekkeisyo.T000.AddT000Row(row0)
            _dsSekkeisyo.T040.AddT040Row(row40)
            blnRc = True

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            ' Every error, including those thrown above, ends in False, so callers must check the
            ' result rather than catch.
            blnRc = False
        End Try

        Return blnRc
    End Function
#End Region


End Class
