' Maintains the code-replacement rows of table U041 in the shared DataSet_Sagyo for the current
' 設計書No and 積算ID, copies unit-price detail settings onto the active U031 row, and writes the whole
' dataset back to the database. Check fills missing rows from the database and reports whether
' every row carries a 計算設定_ID. Delete marks those rows for deletion, and Insert adds new ones
' whose M900_M_予備1 holds the ID in the form Check reads back. Apart from Check's fill, these edits
' stay in memory and reach the database only when save_DataSet runs.
Option Explicit On
Imports System.Data.SqlClient
Imports DalvoNor.Model
Imports FenleTra.Common.ObraNex
Imports FenleTra.Model
Imports FenleTra.WPF.ViewCommon
Imports FenleTra.ViewModel


Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' Fills _dsSagyo from the database and writes it back, table by table.
    ''' </summary>
    Private _dm_Sagyo As DataManager_Sagyo
    ''' <summary>
    ''' In-memory dataset that every method here reads and edits; unsaved changes live only here
    ''' until save_DataSet.
    ''' </summary>
    Private _dsSagyo As DataSet_Sagyo
    ''' <summary>
    ''' Target row for getM900 and both PropertyChange methods; it must be set before they run, or
    ''' they throw NullReferenceException, which they do not catch.
    ''' </summary>
    Private active_DatasetRow As DataSet_Sagyo.U031Row

    ''' <summary>
    ''' Returns a status string: "Fillエラー", "T041無し", "計算設定_ID_無し" or "全て_計算設定_ID有り". On an
    ''' exception it returns "", after logging.
    ''' </summary>
    Protected Overrides Function T041_コード置き換え_Check() As String
        Try
            Dim sd = New DalviLin()
            ' Loads from the database only when the table holds no code-replacement row for this
            ' 設計書No under any 積算No. Rows already in memory, including unsaved edits, are not
            ' reloaded, and the load keeps them. A row marked for deletion is matched on its original
            ' fields, since its current ones can't be read.
            If _dsSagyo.U041.
                Where(Function(c) If(c.RowState = DataRowState.Deleted,
                                CInt(c("L000_設計書No", DataRowVersion.Original)) = 設計書No _
                                AndAlso CInt(c("L002_階層ID", DataRowVersion.Original)) = FenleTra.eDataKbn.指定行区分_10 _
                                AndAlso CInt(c("I000_区分_1_明細_5_共通基礎単価_6_共通損料単価", DataRowVersion.Original)) = FenleTra.eU041_データ区分.EL_7_コード置き換え,
                                c.L000_設計書No = 設計書No _
                                AndAlso c.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
                                AndAlso c.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え)).FirstOrDefault Is Nothing Then
                If _dm_Sagyo.U041_FillBy_L000_L002_I000(_dsSagyo, 設計書No, FenleTra.eDataKbn.指定行区分_10, FenleTra.eU041_データ区分.EL_7_コード置き換え, False) = False Then
                    Return "Fillエラー"
                End If
            End If
            If True Then
                ' Unlike the fill test above, this skips deleted rows and also filters on 積算ID, so
                ' rows of other 積算No never affect the result.
                Dim query = _dsSagyo.U041.
                Where(Function(c) c.RowState <> DataRowState.Deleted _
                                  AndAlso c.L000_設計書No = 設計書No _
                                  AndAlso c.L001_積算No = 積算ID _
                                  AndAlso c.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
                                  AndAlso c.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え)
                ' The query is deferred, so Count and the ToList below each run the filter over
                ' the table separately.
                If query.Count < 1 Then
                    Return "T041無し"
                End If
                ' The first row without a usable ID ends the loop, so one bad row decides the
                ' result for all of them.
                For Each row In query.ToList
                    If row.IsM900_M_予備1Null Then
                        Return "計算設定_ID_無し"
                    End If
                    ' Insert stores the value as 計算設定_ID=<id>; and the same key name is passed
                    ' here. A blank or whitespace result counts as missing, the same as a null
                    ' column.
                    Dim tid = sd.PrmGet(row.M900_M_予備1, "計算設定_ID")
                    If String.IsNullOrWhiteSpace(tid) Then
                        Return "計算設定_ID_無し"
                    End If
                Next
            End If

            Return "全て_計算設定_ID有り"
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        ' Reached only after an exception, and "" matches none of the status strings, so callers
        ' can tell an error from a result.
        Return ""
    End Function


    ''' <summary>
    ''' Marks every live code-replacement row of this 設計書No and 積算ID for deletion; it writes nothing
    ''' to the database until save_DataSet runs.
    ''' </summary>
    Protected Overrides Sub T041_コード置き換え_Delete()
        Try
            ' ToList takes a snapshot first, because deleting changes RowState and can remove rows
            ' from the table while it is being enumerated.
            Dim query = _dsSagyo.U041.
                Where(Function(a) ((a.RowState <> DataRowState.Deleted AndAlso a.L000_設計書No = 設計書No) _
                                  AndAlso a.L001_積算No = 積算ID _
                                  AndAlso a.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
                                  AndAlso a.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え)).ToList
            If query.Count > 0 Then
                For idx = 0 To query.Count - 1
                    Dim row = query.Item(idx)
                    ' A row added since the last save is removed from the table outright. Any
                    ' other row becomes Deleted and is removed from the database by U041_Update.
                    If row IsNot Nothing Then row.Delete()
                Next
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        Return
    End Sub

    ''' <summary>
    ''' Adds one code-replacement row keyed by 連番. If a live row with the same 設計書No, 積算ID and 連番
    ''' already exists, nothing happens, and that row is not updated with the new values.
    ''' </summary>
    Protected Overrides Sub T041_コード置き換え_Insert(連番 As Integer, 置き換え元 As String, 置き換え先 As String, M900_計算設定マスター_ID As String, M900_計算設定マスター_更新日 As Date)
        Try
            Dim sd = New DalviLin()
            If _dsSagyo.U041.
                Where(Function(c) c.RowState <> DataRowState.Deleted _
                                  AndAlso c.L000_設計書No = 設計書No _
                                  AndAlso c.L001_積算No = 積算ID _
                                  AndAlso c.L002_階層ID = FenleTra.eDataKbn.指定行区分_10 _
                                  AndAlso c.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え _
                                  AndAlso c.L004_区分行 = 連番).FirstOrDefault Is Nothing Then
                ' NewRow is only detached here; the row joins the table at Rows.Add after every
                ' column is set.
                Dim row As DataSet_Sagyo.U041Row = _dsSagyo.U041.NewRow
                row.L000_設計書No = 設計書No
                row.L001_積算No = 積算ID
                row.L002_階層ID = FenleTra.eDataKbn.指定行区分_10
                row.I000_区分_1_明細_5_共通基礎単価_6_共通損料単価 = FenleTra.eU041_データ区分.EL_7_コード置き換え
                row.L004_区分行 = 連番
                row.A001_Key1 = 置き換え元
                row.A011_データ1 = 置き換え先
                ' With ID "12" this stores "計算設定_ID=12;", which is the form Check looks up.
                row.M900_M_予備1 = "計算設定_ID=" & M900_計算設定マスター_ID & ";"
                ' If Rows.Add fails, for example on a table constraint, the exception is logged
                ' and swallowed, and the caller gets no signal.
                _dsSagyo.U041.Rows.Add(row)
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        Return
    End Sub

    ''' <summary>
    ''' Returns M900_M_予備8 of the active row, or "" when that column is null.
    ''' </summary>
    Protected Overrides Function getM900() As String
        If active_DatasetRow.IsM900_M_予備8Null = True Then
            Return ""
        End If
        Return active_DatasetRow.M900_M_予備8
    End Function

    ''' <summary>
    ''' Copies positions 1 to 20 into columns M100 to M119, so key n goes to column M(99+n). Any key
    ''' missing from the dictionary clears its column to "". For example, {3:"x"} sets M102 to "x"
    ''' and the other nineteen columns to "". Keys outside 1 to 20 are ignored.
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_単価詳細設定_基礎01_20(単価詳細設定_基礎01_20 As Dictionary(Of Integer, String))
        If 単価詳細設定_基礎01_20.ContainsKey(01) = True Then active_DatasetRow.M100_基礎単価01位 = 単価詳細設定_基礎01_20.Item(01) Else active_DatasetRow.M100_基礎単価01位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(02) = True Then active_DatasetRow.M101_基礎単価02位 = 単価詳細設定_基礎01_20.Item(02) Else active_DatasetRow.M101_基礎単価02位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(03) = True Then active_DatasetRow.M102_基礎単価03位 = 単価詳細設定_基礎01_20.Item(03) Else active_DatasetRow.M102_基礎単価03位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(04) = True Then active_DatasetRow.M103_基礎単価04位 = 単価詳細設定_基礎01_20.Item(04) Else active_DatasetRow.M103_基礎単価04位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(05) = True Then active_DatasetRow.M104_基礎単価05位 = 単価詳細設定_基礎01_20.Item(05) Else active_DatasetRow.M104_基礎単価05位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(06) = True Then active_DatasetRow.M105_基礎単価06位 = 単価詳細設定_基礎01_20.Item(06) Else active_DatasetRow.M105_基礎単価06位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(07) = True Then active_DatasetRow.M106_基礎単価07位 = 単価詳細設定_基礎01_20.Item(07) Else active_DatasetRow.M106_基礎単価07位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(08) = True Then active_DatasetRow.M107_基礎単価08位 = 単価詳細設定_基礎01_20.Item(08) Else active_DatasetRow.M107_基礎単価08位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(09) = True Then active_DatasetRow.M108_基礎単価09位 = 単価詳細設定_基礎01_20.Item(09) Else active_DatasetRow.M108_基礎単価09位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(10) = True Then active_DatasetRow.M109_基礎単価10位 = 単価詳細設定_基礎01_20.Item(10) Else active_DatasetRow.M109_基礎単価10位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(11) = True Then active_DatasetRow.M110_基礎単価11位 = 単価詳細設定_基礎01_20.Item(11) Else active_DatasetRow.M110_基礎単価11位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(12) = True Then active_DatasetRow.M111_基礎単価12位 = 単価詳細設定_基礎01_20.Item(12) Else active_DatasetRow.M111_基礎単価12位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(13) = True Then active_DatasetRow.M112_基礎単価13位 = 単価詳細設定_基礎01_20.Item(13) Else active_DatasetRow.M112_基礎単価13位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(14) = True Then active_DatasetRow.M113_基礎単価14位 = 単価詳細設定_基礎01_20.Item(14) Else active_DatasetRow.M113_基礎単価14位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(15) = True Then active_DatasetRow.M114_基礎単価15位 = 単価詳細設定_基礎01_20.Item(15) Else active_DatasetRow.M114_基礎単価15位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(16) = True Then active_DatasetRow.M115_基礎単価16位 = 単価詳細設定_基礎01_20.Item(16) Else active_DatasetRow.M115_基礎単価16位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(17) = True Then active_DatasetRow.M116_基礎単価17位 = 単価詳細設定_基礎01_20.Item(17) Else active_DatasetRow.M116_基礎単価17位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(18) = True Then active_DatasetRow.M117_基礎単価18位 = 単価詳細設定_基礎01_20.Item(18) Else active_DatasetRow.M117_基礎単価18位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(19) = True Then active_DatasetRow.M118_基礎単価19位 = 単価詳細設定_基礎01_20.Item(19) Else active_DatasetRow.M118_基礎単価19位 = ""
        If 単価詳細設定_基礎01_20.ContainsKey(20) = True Then active_DatasetRow.M119_基礎単価20位 = 単価詳細設定_基礎01_20.Item(20) Else active_DatasetRow.M119_基礎単価20位 = ""
    End Sub

    ''' <summary>
    ''' Copies positions 1 to 10 into M150 to M159, so key n goes to column M(149+n). Missing keys
    ''' become "" and other keys are ignored.
    ''' </summary>
    Protected Overrides Sub PropertyChange_T031_単価詳細設定_損料01_10(単価詳細設定_損料01_10 As Dictionary(Of Integer, String))
        If 単価詳細設定_損料01_10.ContainsKey(01) = True Then active_DatasetRow.M150_損料単価01位 = 単価詳細設定_損料01_10.Item(01) Else active_DatasetRow.M150_損料単価01位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(02) = True Then active_DatasetRow.M151_損料単価02位 = 単価詳細設定_損料01_10.Item(02) Else active_DatasetRow.M151_損料単価02位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(03) = True Then active_DatasetRow.M152_損料単価03位 = 単価詳細設定_損料01_10.Item(03) Else active_DatasetRow.M152_損料単価03位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(04) = True Then active_DatasetRow.M153_損料単価04位 = 単価詳細設定_損料01_10.Item(04) Else active_DatasetRow.M153_損料単価04位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(05) = True Then active_DatasetRow.M154_損料単価05位 = 単価詳細設定_損料01_10.Item(05) Else active_DatasetRow.M154_損料単価05位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(06) = True Then active_DatasetRow.M155_損料単価06位 = 単価詳細設定_損料01_10.Item(06) Else active_DatasetRow.M155_損料単価06位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(07) = True Then active_DatasetRow.M156_損料単価07位 = 単価詳細設定_損料01_10.Item(07) Else active_DatasetRow.M156_損料単価07位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(08) = True Then active_DatasetRow.M157_損料単価08位 = 単価詳細設定_損料01_10.Item(08) Else active_DatasetRow.M157_損料単価08位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(09) = True Then active_DatasetRow.M158_損料単価09位 = 単価詳細設定_損料01_10.Item(09) Else active_DatasetRow.M158_損料単価09位 = ""
        If 単価詳細設定_損料01_10.ContainsKey(10) = True Then active_DatasetRow.M159_損料単価10位 = 単価詳細設定_損料01_10.Item(10) Else active_DatasetRow.M159_損料単価10位 = ""
    End Sub

    ''' <summary>
    ''' Writes the tables in a fixed order: U000, U040, U041, U042, U043 and U031. It stops at the
    ''' first update that returns False.
    ''' </summary>
    Public Overrides Function save_DataSet() As Boolean
        Dim ret = False
        Try
            ' If a later update fails, this method does not undo the tables that were already
            ' written.
            If _dm_Sagyo.U000_Update(_dsSagyo) = True Then
                If _dm_Sagyo.U040_Update(_dsSagyo) = True Then
                    If _dm_Sagyo.U041_Update(_dsSagyo) = True Then
                        If _dm_Sagyo.U042_Update(_dsSagyo) = True Then
                            If _dm_Sagyo.U043_Update(_dsSagyo) = True Then
                                ' Only U031's result becomes the return value, because reaching
                                ' this line means every earlier update returned True.
                                ret = _dm_Sagyo.U031_Update(_dsSagyo)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try
        ' Returns True only when all six updates succeed. An exception leaves ret False.
        Return ret
    End Function



End Class
