' Looks up three fixed T114 keys in the standard dataset _dsHyoujyun. The first time a key is
' asked for, its rows are loaded and indexed; on later calls the key is reported. Two shared
' caches link the steps: _dicIndex_T114_A000 maps an A000 value to its row position in T114, and
' _dicA000_T114_A004_D000_D001 maps an A004 value to a dictionary from a start-and-end date pair
' to that A000. Keys already cached add lines to a message box, and the load time goes to the file
' log and the trace.
Imports System.Windows
Imports DalvoNor

Public Class Cyokkou_ViewModel_KisoTanka
    Inherits DalvoNor.ViewModel.ViewModel_KisoTanka

    ''' <summary>
    ''' Only stores the number in the inherited _intDataSet_Sekkeisyo_No; any exception is logged
    ''' and shown rather than rethrown.
    ''' </summary>
    Sub New(intDataSet_Sekkeisyo_No As Integer)
        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No

        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub
#Region "Delegate.BeginInvoke用関数定義"
    ''' <summary>
    ''' Takes the detail row but returns True without reading or changing it.
    ''' </summary>
    Public Overloads Function Update_KisoTanka(row設計書_明細 As Model.Row_T000_T040) As Boolean

        Try
            Return True

        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function
#End Region
    Public Overloads Function Get_KisoTanka() As Boolean
        Dim strMessage As String = ""
        Try
            ' Timer counts seconds since midnight, so a run that crosses midnight logs a negative
            ' time.
            Dim wkStartTime As Double
            wkStartTime = Microsoft.VisualBasic.DateAndTime.Timer
            Dim intIndex As Integer
            Dim strSQL As String
            Dim objValue As Object
            For intCount As Integer = 1 To 3
                objValue = Choose(intCount,
                            "D081010200000000000000",
                            "D134312003002000000000",
                            "D011150123200000000000")
                strSQL = CType(objValue, String)
                ' Cached key: each date-pair entry gives an A000, which gives a row index, and
                ' that row adds one line "A004 start end" with yyyy/MM/dd dates. An A000 missing
                ' from the index is skipped.
                If _dicA000_T114_A004_D000_D001.ContainsKey(strSQL) Then
                    Dim wkdic As Dictionary(Of String, String) = CType(_dicA000_T114_A004_D000_D001.Item(strSQL), Dictionary(Of String, String))
                    For Each item In wkdic.Keys
                        strSQL = item
                        objValue = wkdic.Item(strSQL)
                        If _dicIndex_T114_A000.ContainsKey(CType(objValue, String)) Then
                            intIndex = _dicIndex_T114_A000.Item(CType(objValue, String))
                            strMessage &= _dsHyoujyun.T114(intIndex).A004_基礎単価標準ID & " " & _dsHyoujyun.T114(intIndex).D000_運用開始年月.ToString("yyyy/MM/dd") & " " & _dsHyoujyun.T114(intIndex).D001_有効終了年月.ToString("yyyy/MM/dd") & vbCr
                        End If
                    Next
                Else

                    ' Uncached key: its rows are loaded into T114. The loop then indexes only
                    ' positions from _dicIndex_T114_A000.Count upward, so it needs the index to
                    ' already cover every earlier row and the new rows to sit at the end. A
                    ' repeated date pair or A000 makes Add throw into the Catch.
                    If _dmHyoujyun.T114_FillBy_L000_A004(_dsHyoujyun, 0, CType(objValue, String), False) = True Then
                        Dim dicIndex As New Dictionary(Of String, String)
                        For intIndex = _dicIndex_T114_A000.Count To _dsHyoujyun.T114.Count - 1
                            strSQL = _dsHyoujyun.T114(intIndex).A000_基礎単価カウントID
                            _dicIndex_T114_A000.Add(strSQL, intIndex)
                            objValue = _dsHyoujyun.T114(intIndex).A004_基礎単価標準ID

                            dicIndex.Add(_dsHyoujyun.T114(intIndex).D000_運用開始年月.ToString("yyyy/MM/dd") & vbCr & _dsHyoujyun.T114(intIndex).D001_有効終了年月.ToString("yyyy/MM/dd"), strSQL)
                        Next
                        ' The outer key is the A004 of the last indexed row, or the requested key
                        ' when no row was added.
                        _dicA000_T114_A004_D000_D001.Add(CType(objValue, String), dicIndex)
                    End If
                End If

            Next
            Me._myFilelog.Append(((Microsoft.VisualBasic.DateAndTime.Timer - wkStartTime).ToString("0.0000") & "秒 T114をデータセットに読み込み時間"), EventLogEntryType.Information, 1)
            System.Diagnostics.Trace.WriteLine((Microsoft.VisualBasic.DateAndTime.Timer - wkStartTime).ToString("0.0000") & "秒 T114をデータセットに読み込み時間")
            ' Shown only when a cached key produced a line; fresh loads alone add no text.
            If String.IsNullOrEmpty(strMessage) = False Then MessageBox.Show(strMessage)

            Return True
        Catch ex As Exception
            Me._myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            Me._myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Me._myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
End Class
