' Decides whether a table name is covered by a slash-separated list of CSV file name patterns, and
' reports through a ByRef counter how far into the list the match was found. Each pattern must
' share the table name's first four characters. It then matches either as a range, two names
' joined by ～ with % as a wildcard digit, or as a single name whose all-% fields are ignored.
' Which positions are compared depends on whether the prefix is one of the Global_Const 基礎単価
' tables or one of the 損料単価 tables.
Option Strict Off
Imports DalvoNor.Model
Partial Public Class ViewModel_Haccyuusya


    ''' <summary>
    ''' ＣＳＶファイル名称　抜粋処理
    ''' </summary>
    Public Function Check_TableName_TableSyurui(ByVal strTableName As String, _
                  ByVal strTableSyurui As String, _
                  Optional ByRef intTableSyuruiSplitPos As Integer = 0 _
                  ) As Boolean
        Try
            If strTableSyurui Is Nothing Then
                Return False
            End If
            ' Entries are tested in order and the first match returns True; an empty list or no
            ' match gives False.
            Dim strCsvFileNames As String() = strTableSyurui.Split("/"c)
            For Each strCsvFileName In strCsvFileNames
                ' Entries shorter than four characters are skipped and are not counted in
                ' intTableSyuruiSplitPos.
                If strCsvFileName.Length >= 4 Then
                    If (strTableName.Substring(0, 4)) = (strCsvFileName.Substring(0, 4)) Then
                        '2015x999_4_999.CSV
                        '234567890123456789
                        Dim toCode As Boolean = False
                        If strCsvFileName.IndexOf("～"c) >= 0 Then
                            Dim strFrom As String = strCsvFileName.Substring(0, strCsvFileName.IndexOf("～"c))
                            Dim strTo As String = strCsvFileName.Substring(strCsvFileName.IndexOf("～"c) + 1)

                            ' Wildcards widen each bound to its extreme: a lower bound of 12%%
                            ' becomes 1200 and an upper bound of 12%% becomes 1299, so the range
                            ' covers 1200 through 1299.
                            strFrom = strFrom.Replace(CChar("%"), CChar("0"))
                            strTo = strTo.Replace(CChar("%"), CChar("9"))
                            Dim saveName As String = strTableName.Substring(0, 4)
                            Select Case saveName
                                Case Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.KIJUN_TABLE _
                                    , Global_Const.CT_USER_KISOTANKA_TBL.KIJUN_TABLE
                                    ' Compares the table name's tail from position 12 with the
                                    ' seven characters at that position in each bound, as strings;
                                    ' digit strings of equal length order like numbers. A prefix
                                    ' matching neither case falls through to the next entry.
                                    Dim compparam As String = strTableName.Substring(12)
                                    '基礎単価
                                    If (compparam >= strFrom.Substring(12, 7)) _
                                        AndAlso (compparam <= strTo.Substring(12, 7)) Then
                                        Return True
                                    End If
                                Case Global_Const.CT_HYOUJYUN_SONRYOUTANKA_TBL.KIJUN_TABLE _
                                    , Global_Const.CT_USER_SONRYOUTANKA_TBL.KIJUN_TABLE
                                    Dim compparam As String = strTableName.Substring(10)
                                    '損料単価
                                    If (compparam >= strFrom.Substring(10, 3)) _
                                        AndAlso (compparam <= strTo.Substring(10, 3)) Then
                                        Return True
                                    End If
                            End Select
                        Else
                            ' Without ～ the entry is a single name. Each field that is not all %
                            ' must equal the same positions in the table name, and any difference
                            ' sets toCode.
                            Dim checkName As String = strTableName.Substring(0, 4)
                            Select Case checkName
                                Case Global_Const.CT_HYOUJYUN_KISOTANKA_TBL.KIJUN_TABLE _
                                    , Global_Const.CT_USER_KISOTANKA_TBL.KIJUN_TABLE
                                    '基礎単価
                                    If strCsvFileName.Substring(12, 2) <> "%%" Then
                                        If strCsvFileName.Substring(12, 2) <> strTableName.Substring(12, 2) Then
                                            toCode = True
                                        End If
                                    End If
                                    If strCsvFileName.Substring(14, 2) <> "%%" Then
                                        If strCsvFileName.Substring(14, 2) <> strTableName.Substring(14, 2) Then
                                            toCode = True
                                        End If
                                    End If
                                    'コード End
                                    If strCsvFileName.Substring(16, 3) <> "%%%" Then
                                        If strCsvFileName.Substring(16, 3) <> strTableName.Substring(16, 3) Then
                                            toCode = True
                                        End If
                                    End If
                                Case Global_Const.CT_HYOUJYUN_SONRYOUTANKA_TBL.KIJUN_TABLE _
                                    , Global_Const.CT_USER_SONRYOUTANKA_TBL.KIJUN_TABLE
                                    '損料単価
                                    'コード End
                                    If strCsvFileName.Substring(10, 3) <> "%%%" Then
                                        If strCsvFileName.Substring(10, 3) <> strTableName.Substring(10, 3) Then
                                            toCode = True
                                        End If
                                    End If
                            End Select
                            ' A prefix outside both cases compares no fields, so a matching
                            ' four-character prefix alone returns True here.
                            If toCode = False Then
                                Return True
                            End If
                        End If
                    End If
                    ' Incremented only for non-matching entries of four or more characters and
                    ' added to the caller's value; starting from 0 it ends as the count of such
                    ' entries before the match.
                    intTableSyuruiSplitPos += 1
                End If
            Next
        Catch ex As Exception
            ' Any exception, such as a Substring past the end of a short name, is logged to both
            ' logs and reported as no match.
            myEventlog.WriteEntry(ex.Message, Diagnostics.EventLogEntryType.Warning, 1)
            Call myFilelog.Append(ex.Message, Diagnostics.EventLogEntryType.Warning, 1)
            Return False
        End Try
        Return False
    End Function

End Class
