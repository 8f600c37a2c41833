' Builds a new password-protected Access database file by copying table definitions from an
' existing catalog, then writes its first rows. T200Add creates the file through one ADOX catalog
' and calls T200AddSub once per table to copy columns and indexes from the source catalog. It then
' reopens the file through an ADODB_Processing connection, writes a row into s_data and, for data
' kinds 0 and 1, calls T200AddKai to add rows to t_0000 or t_1000. Failures are logged with a
' numbered code and turned into a False result, and the first failed table copy or row write stops
' the build.
Option Strict Off
Option Explicit On

Imports ADODB
Imports ADOX
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Module T200B

    '新規作成
    Public Function T200Add(ByRef intTool As Short, ByRef intData As Short, ByRef strTxt As String) As Boolean
        ' intData selects which tables are copied and which rows are written, and strTxt is the
        ' path of the new file. The function returns True only when every copy and row write for
        ' that kind succeeds, and the created file is not removed on failure.
        Dim cnn0 As New ADODB_Processing.Connection
        Dim rst0 As New ADODB_Processing.Recordset
        ' rst has one element so that rst(0) can be passed ByRef to the wrapper's Open, which
        ' supplies the live recordset that AddNew, Update and Close then act on.
        Dim rst(0) As ADODB.Recordset
        Dim strSQL As String
        Dim cat0 As Catalog = New Catalog
        Dim cat1 As Catalog = New Catalog
        Dim i As Short

        Try
            'データベースのオープン
            cat0.let_ActiveConnection(My.Settings.ADODB_ConnectionClass)
            ' cat0 is bound to the source database named in settings. cat1.Create makes the new
            ' file at strTxt with the configured password, so the file must not already exist; if
            ' it does, the outer Catch logs code 10.
            cat1.Create("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strTxt & ";Jet OLEDB:Database Password=" & My.Settings.database_password)


            'データベーステーブルの追加
            If T200AddSub(cat0, cat1, "s_data") = False Then Return False

            ' Each kind copies a fixed table set. Table names are "t_" plus the number padded to
            ' four digits, so 10 becomes t_0010. Any other intData copies only s_data.
            Select Case intData
                Case 0
                    If T200AddSub(cat0, cat1, "t_0000") = False Then Return False
                    If T200AddSub(cat0, cat1, "t_0009") = False Then Return False
                    For i = 10 To 13
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                    If T200AddSub(cat0, cat1, "t_0020") = False Then Return False
                    For i = 30 To 38
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                    For i = 1 To 6
                        Dim wrkData As Short = 0
                        ' Choose is 1-based, so i = 1..6 yields 40, 45, 50, 51, 55 and 60, giving
                        ' tables t_0040 through t_0060.
                        wrkData = VB.Choose(i, 40, 45, 50, 51, 55, 60)
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(wrkData, "0000")) = False Then Return False
                    Next
                    For i = 100 To 105
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                    For i = 200 To 202
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                    i = 205
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False

                Case 1
                    If T200AddSub(cat0, cat1, "t_1000") = False Then Return False
                    If T200AddSub(cat0, cat1, "t_1009") = False Then Return False
                    For i = 1010 To 1013
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next

                Case 1000
                    For i = 1020 To 1021
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                ' Kind 2 and kinds 2000 to 2060 share one table set, and that set also includes
                ' t_2065.
                Case 2000 To 2060, 2
                    i = 2000
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    For i = 2010 To 2013
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                    For i = 2020 To 2021
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                    i = 2025
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    i = 2030
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    For i = 2040 To 2042
                        If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    Next
                    i = 2045
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    i = 2050
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    i = 2055
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    i = 2060
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
                    i = 2065
                    If T200AddSub(cat0, cat1, "t_" & VB6.Format(i, "0000")) = False Then Return False
            End Select

            ' Drops the catalog connections before the new file is reopened through cnn0 for row
            ' writes.
            cat0.ActiveConnection = Nothing
            cat1.ActiveConnection = Nothing

            'データベースのオープン
            cnn0.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strTxt & ";Jet OLEDB:Database Password=" & My.Settings.database_password
            ' Opens the file with the same path and password used to create it. A failed open is
            ' read from cnn0.Exception and logged as code 9.
            If cnn0.Open(My.Settings.ADODB_ConnectionClass_Other, "", "", -1) = True Then
            Else
                Log(9, cnn0.Exception, EventLogEntryType.Warning)
                Return False
            End If

            Try
                'サブ入力
                strSQL = SQL_SELECT_FROM("s_data")
                ' s_data gets one row: the key "Version" with the value 5, plus the current
                ' Database_District and User_Classification values.
                If rst0.Open(My.Settings.ADODB_ConnectionClass_Other, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        If rst0.AddNew(rst(0)) Then
                            rst(0).Fields("vch000").Value = "Version"
                            rst(0).Fields("int010").Value = 5
                            rst(0).Fields("vch010").Value = Database_District

                            rst(0).Fields("tex010").Value = User_Classification

                            ' On a failed Update, the pending row is cancelled so the recordset is
                            ' not left mid-edit when the Finally block closes it.
                            If rst0.Update(rst(0)) Then
                            Else
                                Log(1, rst0.Exception, EventLogEntryType.Warning)
                                rst0.CancelUpdate(rst(0))
                                Return False
                            End If
                        Else
                            Log(2, rst0.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Runs on success and on each Return False above, so the recordset is
                        ' always closed before the connection is.
                        rst0.Close(rst(0))
                    End Try
                Else
                    Log(4, rst0.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                Select Case intData
                    Case 0, 1
                        ' Choose is 1-based, so intData 0 opens t_0000 and intData 1 opens t_1000.
                        strSQL = SQL_SELECT_FROM(VB.Choose(intData + 1, "t_0000", "t_1000"))

                        If rst0.Open(My.Settings.ADODB_ConnectionClass_Other, rst(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                ' Both kinds call T200AddKai for groups 0 and 1. Each call writes
                                ' two rows, so four rows are written in total.
                                Select Case intData
                                    Case 0
                                        'サブ入力
                                        For intCnt2 As Short = 0 To 1
                                            If T200AddKai(rst(0), intCnt2, intData) = True Then
                                            Else
                                                Return False
                                            End If
                                        Next intCnt2
                                    Case 1
                                        For intCnt2 As Short = 0 To 1
                                            If T200AddKai(rst(0), intCnt2, intData) = True Then
                                            Else
                                                Return False
                                            End If
                                        Next intCnt2
                                End Select
                            Catch ex As Exception
                                Log(5, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rst0.Close(rst(0))
                            End Try
                        Else
                            Log(6, rst0.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    ' Kinds 1000, 2 and 2000 to 2050 get no rows beyond s_data, and a value
                    ' matching no case behaves the same way.
                    Case 1000
                    Case 2000 To 2050
                    Case 2

                End Select


            Catch ex As Exception
                Log(7, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' A failed close is only logged as code 8 and does not change the result.
                If cnn0.Close(My.Settings.ADODB_ConnectionClass_Other) Then
                Else
                    Log(8, cnn0.Exception, EventLogEntryType.Warning)
                End If
            End Try

        Catch ex As Exception
            ' Catches failures outside the inner block, such as binding cat0, creating the file or
            ' opening the connection throwing.
            Log(10, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Releases both catalog connections on every exit path as well.
            cat0.ActiveConnection = Nothing
            cat1.ActiveConnection = Nothing
        End Try

        Return True

    End Function
    ''' <summary>
    ''' T200AddSub copies the definition of strTbl, without any data rows, from cat0 into cat1. A
    ''' missing table or any ADOX error is caught, logged as code 1 and returned as False, and a
    ''' table already appended to cat1 stays there.
    ''' </summary>
    Public Function T200AddSub(ByRef cat0 As Catalog, ByRef cat1 As Catalog, ByRef strTbl As String) As Boolean

        Dim tbl0 As New Table
        Dim tbl1 As New Table
        Dim idx0 As New Index
        Dim clm0 As New Column

        Try
            'アクセスするテーブル
            tbl0 = cat0.Tables(strTbl)
            tbl1.Name = tbl0.Name

            'コピー先にフィールドを作成
            For Each clm0 In tbl0.Columns
                tbl1.Columns.Append(clm0.Name, clm0.Type, clm0.DefinedSize)
                ' Setting ParentCatalog ties the not-yet-appended column to the provider, so its
                ' Jet-specific properties can be read and set.
                tbl1.Columns(clm0.Name).ParentCatalog = cat1
                ' Only the zero-length and default settings are copied from the source column, so
                ' any other column property keeps the provider's default.
                tbl1.Columns(clm0.Name).Properties("Jet OLEDB:Allow Zero Length").Value = clm0.Properties("Jet OLEDB:Allow Zero Length").Value
                tbl1.Columns(clm0.Name).Properties("Default").Value = clm0.Properties("Default").Value
            Next

            'テーブルを追加
            cat1.Tables.Append(tbl1)

            'インデックスをコピー先にコピー
            For Each idx0 In tbl0.Indexes
                ' Indexes are built after the table has been appended to cat1, so each one refers
                ' to columns that already exist there. Only the name, the column list and the
                ' PrimaryKey flag are carried over.
                Dim idx1 As Index = New Index
                idx1.Name = idx0.Name
                For Each clm0 In idx0.Columns
                    idx1.Columns.Append(clm0.Name, ADOX.DataTypeEnum.adVarWChar, 0)
                Next
                idx1.PrimaryKey = idx0.PrimaryKey
                tbl1.Indexes.Append(idx1)
                idx1 = Nothing
            Next idx0

            Return True

        Catch ex As Exception
            Log(1, ex.Message, EventLogEntryType.Error)
            Return False

        Finally
            idx0 = Nothing
            tbl0 = Nothing
            tbl1 = Nothing
        End Try

    End Function
    ''' <summary>
    ''' T200AddKai appends two rows for group int0 through the passed recordset, using rst1 only for
    ''' its AddNew, Update and CancelUpdate wrappers. The first row gets int000=1, int001=0 and
    ''' int002=1, and the second gets int000=0, int001=-1 and int002=0. If the second write fails,
    ''' the first row is already saved.
    ''' </summary>
    Public Function T200AddKai(ByRef rst0 As ADODB.Recordset, ByRef int0 As Short, ByRef intData As Short) As Boolean

        Dim rst1 As New ADODB_Processing.Recordset
        If rst1.AddNew(rst0) Then
            'データフィールドの書き込み
            rst0.Fields("tin000").Value = int0
            rst0.Fields("int000").Value = 1 '権限
            rst0.Fields("int001").Value = 0 '旧権限
            rst0.Fields("int002").Value = 1 '参照
            ' For the first row, intData 0 gives "入札書類ﾃﾞｰﾀ" for int0 0 or "工事書類ﾃﾞｰﾀ" for int0 1,
            ' and intData 1 gives "標準ﾃﾝﾌﾟﾚｰﾄﾃﾞｰﾀ" or "ﾕｰｻﾞｰﾃﾝﾌﾟﾚｰﾄﾃﾞｰﾀ". Choose evaluates every
            ' argument, and T200Add only passes 0 or 1 for both values.
            rst0.Fields("vch010").Value = VB.Choose(intData + 1, VB.Choose(int0 + 1, "入札書類", "工事書類"), VB.Choose(int0 + 1, "標準", "ﾕｰｻﾞｰ") & "ﾃﾝﾌﾟﾚｰﾄ") & "ﾃﾞｰﾀ"
            If rst1.Update(rst0) Then
            Else
                Log(1, rst1.Exception, EventLogEntryType.Warning)
                ' Cancels the pending row so the caller's recordset is not left mid-edit when
                ' T200Add closes it.
                rst1.CancelUpdate(rst0)
                Return False
            End If
        Else
            Log(2, rst1.Exception, EventLogEntryType.Warning)
            Return False
        End If

        If rst1.AddNew(rst0) Then
            'データフィールドの書き込み
            rst0.Fields("tin000").Value = int0
            rst0.Fields("int000").Value = 0 '権限
            rst0.Fields("int001").Value = -1 '旧権限
            rst0.Fields("int002").Value = 0 '参照
            ' For the second row, intData 0 gives the same document name without "ﾃﾞｰﾀ", and
            ' intData 1 gives plain "ﾃﾝﾌﾟﾚｰﾄ" for both groups.
            rst0.Fields("vch010").Value = VB.Choose(intData + 1, VB.Choose(int0 + 1, "入札書類", "工事書類"), "ﾃﾝﾌﾟﾚｰﾄ")
            If rst1.Update(rst0) Then
            Else
                Log(3, rst1.Exception, EventLogEntryType.Warning)
                rst1.CancelUpdate(rst0)
                Return False
            End If
        Else
            Log(4, rst1.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True

    End Function

End Module
