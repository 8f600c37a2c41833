' Removes one record's rows from a fixed series of numbered tables, keyed by a tool value plus an
' offset and the form's record id. E000DelSub works through four groups of tables in turn and
' stops at the first failed delete, logging a stage code. E000DelTmp clears four tables for the
' tool value alone. Both rely on the form object exposing intTool, and E000DelSub also reads its
' Name and lngUID.
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module E000B
    Public Function E000DelSub(ByVal frm As Object _
            , ByRef bytToID As Byte) As Boolean
        Dim Cnt As ADODB.Connection = Nothing

        Dim cmd As New ADODB_Processing.Command
        Dim intDtl As Short
        Dim intX As Short

        ' The form name picks the connection: T200F uses the other connection setting, and a name
        ' in neither list leaves Cnt as Nothing.
        Select Case frm.Name
            Case "E000F", "U000F", "T000F", "T500F"
                Cnt = My.Settings.ADODB_ConnectionClass
            Case "T200F"
                Cnt = My.Settings.ADODB_ConnectionClass_Other
        End Select

        '==== Delete Detail Files
        For intDtl = 10 To 13
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' The + binds tighter than &, so the sum is worked out before the text is joined:
            ' intTool 2 with bytToID 1 gives tin000 = 3, and Format turns 10 into the table name
            ' t_0010.
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(intDtl, "0000") _
                    & " WHERE tin000 = " & frm.intTool + bytToID _
                    & " AND int000 = " & frm.lngUID
            If cmd.Execute(Cnt) Then
            Else
                ' The first Log argument (1 to 4) tells which table group failed. Deletes already
                ' run in earlier groups are not undone here.
                Call Log(1, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        '==== Delete Employee Detail
        For intDtl = 30 To 38
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(intDtl, "0000") _
                    & " WHERE tin000 = " & frm.intTool + bytToID _
                    & " AND int000 = " & frm.lngUID
            If cmd.Execute(Cnt) Then
            Else
                Call Log(2, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        'I.	Same tables, same keys.  They are
        'Rem a.	Item Master (tin000, int000)
        'Rem b.	Item Cost for the various years (tin000, int000)
        'Rem c. Employee Masters (tin000, int000)
        'Rem d.	Item Warehouses (tin000, int000, int100)
        'II.	Stock Transactions are made against Specific item No./Specific Warehouse.


        For intDtl = 1 To 6
            ' Choose maps the counter to table numbers that are not consecutive: a counter of 4
            ' gives 51, so the table is t_0051.
            intX = VB.Choose(intDtl, 40, 45, 50, 51, 55, 60)
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(intX, "0000") _
                    & " WHERE tin000 = " & frm.intTool + bytToID _
                    & " AND int000 = " & frm.lngUID
            If cmd.Execute(Cnt) Then
            Else
                Call Log(3, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        '==== Delete Likes Detail
        For intDtl = 100 To 105
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(intDtl, "0000") _
                    & " WHERE tin000 = " & frm.intTool + bytToID _
                    & " AND int000 = " & frm.lngUID
            If cmd.Execute(Cnt) Then
            Else
                Call Log(4, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next


        ' Reached only when every delete in all four groups succeeded.
        Return True

    End Function
    Public Function E000DelTmp(ByVal frm As Object _
            , ByRef bytToID As Byte) As Boolean

        Dim cmd As New ADODB_Processing.Command
        Dim intDtl As Short

        For intDtl = 10 To 13
            cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' With no int000 condition, every row for the tool value is removed from t_0010
            ' through t_0013. The main connection is used whatever the form is.
            cmd.CommandText = "DELETE FROM t_" & VB6.Format(intDtl, "0000") _
                    & " WHERE tin000 = " & frm.intTool + bytToID
            If cmd.Execute(My.Settings.ADODB_ConnectionClass) Then
            Else
                Call Log(1, cmd.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        Return True
    End Function

End Module
