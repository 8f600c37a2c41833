' Routes read requests to table-specific data managers, choosing the branch first by the runtime
' type of the dataset passed in and then by the runtime type of the argument model. Each branch
' creates a new manager from the model's connection string. It fills the needed table in the
' caller's dataset only when that dataset holds no matching rows yet, then delegates the lookup.
' The lookup's result comes back through the ByRef objReturn, and the Boolean result is whatever
' the delegated GetList or GetRow call returns. The insert, update, delete and check members share
' the same argument shape.
Imports FenleTra.Common
Imports FenleTra.WPF

Imports System.Linq
Imports System.Data
Imports System.Data.OleDb

Imports gi

Public Class DataManager

#Region "FillData:DataSetParentTableにデータを取込む"

    ''' <summary>
    ''' 与えられた条件に合致した以下のテーブルのレコードをDataTableに取り込む
    ''' </summary>
    ''' <param name="dm引数_Model"></param>
    ''' <param name="objData">DataSetは名前で判定する</param>
    ''' <param name="objReturn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FillData(dm引数_Model As Models_DataManeger.引数_Model, objData As Object,
                          ByRef objReturn As Object) As Boolean
        Return Nothing
    End Function

#End Region

#Region "Models_DataManeger.Updateモデル"

    Public Function checkData(dm引数_Model As Models_DataManeger.引数_Model, ByVal objData As Object) As Boolean

        Return Nothing
    End Function


    Public Function InsertData(dm引数_Model As Models_DataManeger.引数_Model, ByVal objData As Object,
                               ByRef objReturn As Object) As Boolean
        '------------------------------------------
        ' 戻り値にInsert時に発生した 
        ' Primary Keyの値を返却 
        '------------------------------------------
        Return Nothing

    End Function

    Public Function UpdateData(dm引数_Model As Models_DataManeger.引数_Model, ByVal objData As Object,
                               ByRef objReturn As Object) As Boolean

        Return Nothing

    End Function

    Public Function DeleteData(dm引数_Model As Models_DataManeger.引数_Model,
                                  ByVal objData As Object, ByRef objReturn As Object) As Boolean

        Return Nothing

    End Function

#End Region

    ''' <summary>
    ''' Select Case True picks the first Case whose TypeOf test holds. Any dataset or model
    ''' combination with no branch falls through to the final Return True and leaves objReturn as
    ''' the caller passed it.
    ''' </summary>
    Public Function getData(dm引数_Model As Models_DataManeger.引数_Model, objData As Object, ByRef objReturn As Object) As Boolean

        Try

            Select Case True

                Case TypeOf objData Is DataSet_Sekkeisyo

                    Dim ds As DataSet_Sekkeisyo = objData
                    ' A fresh manager is built on every call, so no connection or state carries
                    ' over between calls; the dataset itself is the only cache.
                    Dim dm As New DataManager_Sekkeisyo(dm引数_Model._strConnectionString)

                    Select Case True

                        Case TypeOf dm引数_Model Is Models_DataManeger.設計書_T040_明細_L000_設計書No_L001_積算No
                            '設計書No
                            Dim ht As Models_DataManeger.設計書_T040_明細_L000_設計書No_L001_積算No = dm引数_Model
                            ' Acts as a cache check: if the dataset already has at least one T040
                            ' row for this 設計書No, no database read happens, and the list is built
                            ' from rows already in memory.
                            If ds.T040.Where(Function(a) a.L000_設計書No = ht.L000_設計書No).Count < 1 Then _
                                dm.T040_FillBy_L000(ds, ht.L000_設計書No)
                            Return dm.GetList_T042_L000(
                                ds, objReturn, ht.L000_設計書No)

                        Case TypeOf dm引数_Model Is Models_DataManeger.設計書_T042_明細情報_L000_設計書No_L001_積算No_L002_階層ID_I000_区分_A001_Key
                            '設計書No
                            Dim ht As Models_DataManeger.設計書_T042_明細情報_L000_設計書No_L001_積算No_L002_階層ID_I000_区分_A001_Key
                            ht = dm引数_Model
                            ' The same cache rule applies to T042: the load runs only when no row
                            ' for this 設計書No is present. After that, the single-row lookup uses
                            ' all five key values from the model.
                            If ds.T042.Where(Function(a) a.L000_設計書No = ht.L000_設計書No).Count < 1 Then _
                                dm.T042_FillBy_L000(ds, ht.L000_設計書No)

                            Return dm.GetRow_T042_L000_L001_L002_I000_A001(
                                ds, objReturn,
                                ht.L000_設計書No, ht.L001_積算No, ht.L002_階層ID, ht.I000_区分,
                                ht.A001_Key)

                    End Select

                ' This Case has no body, so a DataSet_Hyoujyun request reads nothing and returns
                ' True.
                Case TypeOf objData Is DataSet_Hyoujyun

                Case TypeOf objData Is DataSet_Sonota

                    Dim ds As DataSet_Sonota = objData
                    Dim dm As New DataManager_Sonota(dm引数_Model._strConnectionString)

                    Select Case True
                        Case TypeOf dm引数_Model Is Models_DataManeger.その他_T400_名称_A000_名称
                            ' T400 is loaded whole, once, only when it is completely empty. After
                            ' that, every name lookup works on the in-memory rows.
                            If ds.T400.Rows.Count < 1 Then dm.T400_Fill(ds)

                            Dim ht As Models_DataManeger.その他_T400_名称_A000_名称
                            ht = dm引数_Model

                            Return dm.GetList_T400_A000(ds, objReturn,
                                ht.A000_名称)

                        Case TypeOf dm引数_Model Is Models_DataManeger.その他_T430_計算式関数_L000_No_I000_Type_A010_関数_I010

                            ' T430 uses the same load-once-when-empty rule before the row lookup
                            ' keyed by No, Type and the function text.
                            If ds.T430.Rows.Count < 1 Then dm.T430_Fill(ds)

                            Dim ht As Models_DataManeger.その他_T430_計算式関数_L000_No_I000_Type_A010_関数_I010 = dm引数_Model
                            Return dm.GetRow_T430_L000_I000_A010_StringComparison(ds, objReturn,
                                ht.L000_No, ht.I000_Type, ht.A010_関数)

                    End Select


            End Select

        Catch ex As Exception
            ' Any failure, including one from the delegated managers, is rethrown as an
            ' ApplicationException that carries only the original message.
            Throw New ApplicationException(ex.Message)
        End Try
        Return True
    End Function

End Class
