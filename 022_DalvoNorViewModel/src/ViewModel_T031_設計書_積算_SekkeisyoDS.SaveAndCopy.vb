' Saves the 設計書/積算 dataset held by this view model and copies per-積算No records to a new 積算No.
' save_DataSet sends the dataset to the data manager table by table, T000 first and T031 last, and
' stops at the first update that fails. copy_積算_複数設計書レコード finds source rows in the in-memory
' _dsSekkeisyo and derives each target number. It asks the data manager for a copy only when the
' dataset has no row with that number yet. Both methods use the two fields below, log any
' exception message and report failure by returning False.
Imports DalvoNor.Model
Imports GrapeCity.Windows.SpreadGrid
Imports SpreadSheetView
Imports FenleTra.WPF

Partial Public Class ViewModel_T031_設計書_積算_SekkeisyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' Performs every table update and ADO copy in this file. It is not assigned here; if it is
    ''' Nothing, the resulting exception is caught and the calling method returns False.
    ''' </summary>
    Private _dm_Sekkeisyo As DataManager_Sekkeisyo
    ''' <summary>
    ''' Passed whole to each update, and scanned by the copy method to find source rows and to
    ''' detect targets that already exist.
    ''' </summary>
    Private _dsSekkeisyo As DataSet_Sekkeisyo
    ''' <summary>
    ''' Each update runs only if the previous one returned True, so T000, T040, T041, T042, T043,
    ''' T031 is the write order. A False at any step skips the rest and returns False.
    ''' </summary>
    Public Overrides Function save_DataSet() As Boolean
        Dim bRet As Boolean = False
        Try

            If _dm_Sekkeisyo.T000_Update(_dsSekkeisyo) Then
                If _dm_Sekkeisyo.T040_Update(_dsSekkeisyo) Then
                    If _dm_Sekkeisyo.T041_Update(_dsSekkeisyo) Then
                        If _dm_Sekkeisyo.T042_Update(_dsSekkeisyo) Then
                            If _dm_Sekkeisyo.T043_Update(_dsSekkeisyo) Then
                                If _dm_Sekkeisyo.T031_Update(_dsSekkeisyo) Then
                                    bRet = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

            ' Any exception, including one thrown inside an update, is logged as a warning with
            ' event id 1 to both logs, and the method then returns False.
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)

        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Tables are copied in the order T031, T040, T041, T042, T043, T000. Each target number is
    ''' derived from the source number rather than taken directly from the destination argument.
    ''' </summary>
    Friend Overrides Function copy_積算_複数設計書レコード(コピー元積算No As Integer, コピー先積算No As Integer) As Boolean
        Dim bRet As Boolean = False
        Try

            '220318 オートナンバーを振り直さない

            'コピー先レコード作成 T031
            Dim queryコピー元Rec = From a As DataSet_Sekkeisyo.T031Row In _dsSekkeisyo.T031
                                   Where a.L001_積算No = コピー元積算No

            ' T031 rows are not grouped, so a copy call is made for each matching row unless the
            ' target already exists.
            For Each a As DataSet_Sekkeisyo.T031Row In queryコピー元Rec
                Dim strコピー先積算No As String = CStr(a.L001_積算No)
                ' The Mid statement overwrites only the last character of the source number with
                ' the first character of the destination's text. For example, source 101 with
                ' destination 2 gives "102"; destination 23 also gives "102", since only "2" fits.
                Mid(strコピー先積算No, strコピー先積算No.Length, 1) = コピー先積算No

                Dim query = From c As DataSet_Sekkeisyo.T031Row In _dsSekkeisyo.T031
                            Where c.L001_積算No = strコピー先積算No
                ' The existence check matches only the number, not 設計書No, so a target 積算No present
                ' under any 設計書No suppresses the copy.
                If query.Count <= 0 Then
                    _dm_Sekkeisyo.ADO_COPY_T031_L000_L001(a.L000_設計書No, a.L001_積算No, strコピー先積算No)
                End If
            Next

            'コピー先レコード作成 T040
            Dim queryコピー元_T040Rec = From c As DataSet_Sekkeisyo.T040Row In _dsSekkeisyo.T040
                                        Where c.L001_積算No = コピー元積算No

            ' Projecting to (設計書No, 積算No) and grouping yields one entry per distinct pair, so
            ' ADO_COPY_T040 is called once per 設計書No rather than once per row.
            Dim queryコピー元_T040Rec_設計書_積算 = From a In queryコピー元_T040Rec
                                                    Select a.L000_設計書No, a.L001_積算No
            Dim groups_設計書_積算 = From d In queryコピー元_T040Rec_設計書_積算
                                     Group By d.L000_設計書No, d.L001_積算No Into g = Group

            For Each a In groups_設計書_積算
                Dim strコピー先積算No As String = CStr(a.L001_積算No)
                Mid(strコピー先積算No, strコピー先積算No.Length, 1) = コピー先積算No

                Dim query = From c As DataSet_Sekkeisyo.T040Row In _dsSekkeisyo.T040
                            Where c.L001_積算No = strコピー先積算No
                If query.Count <= 0 Then
                    ' Passes the 設計書No, the source 積算No and the derived target number as a string.
                    _dm_Sekkeisyo.ADO_COPY_T040_L000_L001(a.L000_設計書No, a.L001_積算No, strコピー先積算No)
                End If
            Next


            'コピー先レコード作成 T041
            Dim queryコピー元_T041Rec = From c As DataSet_Sekkeisyo.T041Row In _dsSekkeisyo.T041
                                        Where c.L001_積算No = コピー元積算No

            Dim queryコピー元_T041Rec_設計書_積算 = From a In queryコピー元_T041Rec
                                                    Select a.L000_設計書No, a.L001_積算No
            Dim groups_設計書_積算_T041 = From d In queryコピー元_T041Rec_設計書_積算
                                          Group By d.L000_設計書No, d.L001_積算No Into g = Group

            ' Same per-pair grouping, target derivation and existence check as T040, applied to
            ' T041.
            For Each a In groups_設計書_積算_T041
                Dim strコピー先積算No As String = CStr(a.L001_積算No)
                Mid(strコピー先積算No, strコピー先積算No.Length, 1) = コピー先積算No

                Dim query = From c As DataSet_Sekkeisyo.T041Row In _dsSekkeisyo.T041
                            Where c.L001_積算No = strコピー先積算No
                If query.Count <= 0 Then
                    _dm_Sekkeisyo.ADO_COPY_T041_L000_L001(a.L000_設計書No, a.L001_積算No, strコピー先積算No)
                End If
            Next

            'コピー先レコード作成 T042
            Dim queryコピー元_T042Rec = From c As DataSet_Sekkeisyo.T042Row In _dsSekkeisyo.T042
                                        Where c.L001_積算No = コピー元積算No

            Dim queryコピー元_T042Rec_設計書_積算 = From a In queryコピー元_T042Rec
                                                    Select a.L000_設計書No, a.L001_積算No
            Dim groups_設計書_積算_T042 = From d In queryコピー元_T042Rec_設計書_積算
                                          Group By d.L000_設計書No, d.L001_積算No Into g = Group

            ' Same per-pair grouping, target derivation and existence check as T040, applied to
            ' T042.
            For Each a In groups_設計書_積算_T042
                Dim strコピー先積算No As String = CStr(a.L001_積算No)
                Mid(strコピー先積算No, strコピー先積算No.Length, 1) = コピー先積算No

                Dim query = From c As DataSet_Sekkeisyo.T042Row In _dsSekkeisyo.T042
                            Where c.L001_積算No = strコピー先積算No
                If query.Count <= 0 Then
                    _dm_Sekkeisyo.ADO_COPY_T042_L000_L001(a.L000_設計書No, a.L001_積算No, strコピー先積算No)
                End If
            Next


            'コピー先レコード作成 T043
            Dim queryコピー元_T043Rec = From c As DataSet_Sekkeisyo.T043Row In _dsSekkeisyo.T043
                                        Where c.L001_積算No = コピー元積算No

            Dim queryコピー元_T043Rec_設計書_積算 = From a In queryコピー元_T043Rec
                                                    Select a.L000_設計書No, a.L001_積算No
            Dim groups_設計書_積算_T043 = From d In queryコピー元_T043Rec_設計書_積算
                                          Group By d.L000_設計書No, d.L001_積算No Into g = Group

            ' Same per-pair grouping, target derivation and existence check as T040, applied to
            ' T043.
            For Each a In groups_設計書_積算_T043
                Dim strコピー先積算No As String = CStr(a.L001_積算No)
                Mid(strコピー先積算No, strコピー先積算No.Length, 1) = コピー先積算No

                Dim query = From c As DataSet_Sekkeisyo.T043Row In _dsSekkeisyo.T043
                            Where c.L001_積算No = strコピー先積算No
                If query.Count <= 0 Then
                    _dm_Sekkeisyo.ADO_COPY_T043_L000_L001(a.L000_設計書No, a.L001_積算No, strコピー先積算No)
                End If
            Next

            'コピー先レコード作成 T000
            Dim queryコピー元_T000Rec = From c As DataSet_Sekkeisyo.T000Row In _dsSekkeisyo.T000
                                        Where c.L001_設計書階層積算No = コピー元積算No

            ' T000 keys on L001_設計書階層積算No instead of L001_積算No, but its target is derived the same
            ' way from the destination argument.
            Dim queryコピー元_T000Rec_設計書_積算 = From a In queryコピー元_T000Rec
                                                    Select a.L000_設計書No, a.L001_設計書階層積算No
            Dim groups_設計書_積算_T000 = From d In queryコピー元_T000Rec_設計書_積算
                                          Group By d.L000_設計書No, d.L001_設計書階層積算No Into g = Group

            For Each a In groups_設計書_積算_T000
                Dim strコピー先設計書No As String = CStr(a.L001_設計書階層積算No)
                Mid(strコピー先設計書No, strコピー先設計書No.Length, 1) = コピー先積算No

                Dim query = From c As DataSet_Sekkeisyo.T000Row In _dsSekkeisyo.T000
                            Where c.L001_設計書階層積算No = strコピー先設計書No
                ' As with the other tables, a copy is requested only if no T000 row under any
                ' 設計書No already carries the derived number.
                If query.Count <= 0 Then
                    _dm_Sekkeisyo.ADO_COPY_T000_L000_L001(a.L000_設計書No, a.L001_設計書階層積算No, strコピー先設計書No)
                End If
            Next

            ' Reached only when no exception occurred. Copies skipped because a target already
            ' existed still count as success.
            bRet = True

        Catch ex As Exception

            ' On an exception the remaining tables are not processed, the message is logged as a
            ' warning, and False is returned.
            myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)

        End Try
        Return bRet
    End Function

End Class
