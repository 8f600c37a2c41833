' Copies the estimate records of one source 積算No into a derived destination number across the
' tables U031, U040, U041, U042, U043 and U000 held in _dsSagyo. Every table goes through the same
' steps: filter the rows by the source number, derive the destination number, check _dsSagyo for a
' row that already has the same 設計書No and that number, and only if none exists ask _dm_Sagyo to
' run that table's ADO copy. Any exception ends the whole run and returns False.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports DalvoNor.Model
Imports FenleTra

Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' Returns True once every table has been processed. Copies already sent to _dm_Sagyo before a
    ''' failure are not undone here.
    ''' </summary>
    Friend Overrides Function copy_積算_複数設計書レコード(
                                        コピー元積算No As Integer,
                                        コピー先積算No As Integer) As Boolean
        Try
            ' U031 is not grouped, unlike the later tables. Each matching row is visited, so a
            ' 設計書No with several rows is checked once per row.
            Dim U031_Sel = From U031Row In _dsSagyo.U031 Where
                        U031Row.L001_積算No =
                        コピー元積算No
            For Each U031Row In U031_Sel
                Dim w_積算No As String = CStr(U031Row.L001_積算No)
                ' The Mid statement overwrites only the last character of the source number and
                ' never lengthens the string. For example, source 10 with destination 3 gives
                ' "13". If the destination has two or more digits, only its first digit is
                ' written, so destination 12 also gives "11".
                Mid(w_積算No, w_積算No.Length, 1) = CStr(コピー先積算No)    '積算Noを末尾から1バイト置換

                ' The duplicate check reads only the in-memory dataset, not the database. A
                ' destination row already loaded in _dsSagyo skips the copy for that 設計書No.
                If _dsSagyo.U031.Where _
                        (Function(a) a.L000_設計書No = U031Row.L000_設計書No AndAlso
                                     a.L001_積算No = CInt(w_積算No)).Count <= 0 Then

                    ' Passes the source and destination numbers. The copy itself and which columns
                    ' it carries are left to _dm_Sagyo.
                    _dm_Sagyo.ADO_COPY_U031_L000_L001(
                                U031Row.L000_設計書No,
                                U031Row.L001_積算No,
                                CInt(w_積算No))
                End If
            Next

            Dim U040_Sel = From U040Row In _dsSagyo.U040 Where
                       U040Row.L001_積算No =
                       コピー元積算No
            ' Grouping by 設計書No and 積算No yields each distinct pair once. This way the copy, which
            ' is keyed only by these values, is requested once per design document rather than
            ' once per row.
            Dim U040_おおもと = From u040_0 In U040_Sel
                       Select u040_0.L000_設計書No, u040_0.L001_積算No
                       Group By L000_設計書No, L001_積算No Into g = Group


            For Each OU040_おおもと In U040_おおもと
                Dim w_積算No As String = CStr(OU040_おおもと.L001_積算No)
                Mid(w_積算No, w_積算No.Length, 1) = CStr(コピー先積算No)    '積算Noを末尾から1バイト置換

                ' This uses the same existence rule as U031, applied to U040, and the U041 to U043
                ' blocks below repeat it unchanged for their own tables.
                If _dsSagyo.U040.Where _
                        (Function(a) a.L000_設計書No = OU040_おおもと.L000_設計書No AndAlso
                                     a.L001_積算No = CInt(w_積算No)).Count <= 0 Then

                    _dm_Sagyo.ADO_COPY_U040_L000_L001(
                        OU040_おおもと.L000_設計書No,
                        OU040_おおもと.L001_積算No,
                        CInt(w_積算No))
                End If
            Next

            Dim U041_Sel = From U041Row In _dsSagyo.U041 Where
                       U041Row.L001_積算No =
                       コピー元積算No
            Dim U041_おおもと = From u041_0 In U041_Sel
                       Select u041_0.L000_設計書No, u041_0.L001_積算No
                       Group By L000_設計書No, L001_積算No Into g = Group


            For Each OU041_おおもと In U041_おおもと
                Dim w_積算No As String = CStr(OU041_おおもと.L001_積算No)
                Mid(w_積算No, w_積算No.Length, 1) = CStr(コピー先積算No)    '積算Noを末尾から1バイト置換

                If _dsSagyo.U041.Where _
                        (Function(a) a.L000_設計書No = OU041_おおもと.L000_設計書No AndAlso
                                     a.L001_積算No = CInt(w_積算No)).Count <= 0 Then

                    _dm_Sagyo.ADO_COPY_U041_L000_L001(
                        OU041_おおもと.L000_設計書No,
                        OU041_おおもと.L001_積算No,
                        CInt(w_積算No))
                End If
            Next

            Dim U042_Sel = From U042Row In _dsSagyo.U042 Where
                       U042Row.L001_積算No =
                       コピー元積算No
            Dim U042_おおもと = From u042_0 In U042_Sel
                       Select u042_0.L000_設計書No, u042_0.L001_積算No
                       Group By L000_設計書No, L001_積算No Into g = Group


            For Each OU042_おおもと In U042_おおもと
                Dim w_積算No As String = CStr(OU042_おおもと.L001_積算No)
                Mid(w_積算No, w_積算No.Length, 1) = CStr(コピー先積算No)    '積算Noを末尾から1バイト置換

                If _dsSagyo.U042.Where _
                        (Function(a) a.L000_設計書No = OU042_おおもと.L000_設計書No AndAlso
                                     a.L001_積算No = CInt(w_積算No)).Count <= 0 Then

                    _dm_Sagyo.ADO_COPY_U042_L000_L001(
                        OU042_おおもと.L000_設計書No,
                        OU042_おおもと.L001_積算No,
                        CInt(w_積算No))
                End If
            Next

            Dim U043_Sel = From U043Row In _dsSagyo.U043 Where
                       U043Row.L001_積算No =
                       コピー元積算No
            Dim U043_おおもと = From u043_0 In U043_Sel
                       Select u043_0.L000_設計書No, u043_0.L001_積算No
                       Group By L000_設計書No, L001_積算No Into g = Group


            For Each OU043_おおもと In U043_おおもと
                Dim w_積算No As String = CStr(OU043_おおもと.L001_積算No)
                Mid(w_積算No, w_積算No.Length, 1) = CStr(コピー先積算No)    '積算Noを末尾から1バイト置換

                If _dsSagyo.U043.Where _
                        (Function(a) a.L000_設計書No = OU043_おおもと.L000_設計書No AndAlso
                                     a.L001_積算No = CInt(w_積算No)).Count <= 0 Then

                    _dm_Sagyo.ADO_COPY_U043_L000_L001(
                        OU043_おおもと.L000_設計書No,
                        OU043_おおもと.L001_積算No,
                        CInt(w_積算No))
                End If
            Next

            ' U000 keys on 設計書階層積算No instead of 積算No, but it is filtered, grouped and renumbered
            ' in exactly the same way.
            Dim U000_Sel = From U000Row In _dsSagyo.U000 Where
                       U000Row.L001_設計書階層積算No =
                       コピー元積算No
            Dim U000_おおもと = From u000_0 In U000_Sel
                       Select u000_0.L000_設計書No, u000_0.L001_設計書階層積算No
                       Group By L000_設計書No, L001_設計書階層積算No Into g = Group

            For Each OU000_おおもと In U000_おおもと
                Dim w_設計書階層積算No As String = CStr(OU000_おおもと.L001_設計書階層積算No)
                ' The last-character replacement gives the same numbers as in the other tables, so
                ' the hierarchy rows land under the same destination number as the U031 and U04x
                ' rows.
                Mid(w_設計書階層積算No, w_設計書階層積算No.Length, 1) = CStr(コピー先積算No)    '積算Noを末尾から1バイト置換

                If _dsSagyo.U000.Where _
                        (Function(a) a.L000_設計書No = OU000_おおもと.L000_設計書No AndAlso
                                     a.L001_設計書階層積算No = CInt(w_設計書階層積算No)).Count <= 0 Then

                    _dm_Sagyo.ADO_COPY_U000_L000_L001(
                        OU000_おおもと.L000_設計書No,
                        OU000_おおもと.L001_設計書階層積算No,
                        CInt(w_設計書階層積算No))
                End If
            Next
            ' Reached only when all six blocks finish without an exception. Finding nothing to
            ' copy still returns True.
            Return True
        Catch ex As Exception
            ' The message is written as a Warning with event ID 1 to both the event log and the
            ' file log. The exception is not rethrown, so callers see only the False result.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try

    End Function

End Class
