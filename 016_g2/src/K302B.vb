' Loads the detail lines of a design-document DataSet into the estimate detail table of an open
' E310F or E410F form, replacing the rows already stored for that form's current grid row.
' K302_GIPut finds the form, checks for existing rows and asks before overwriting them unless
' E900F is the caller, then deletes the old rows and opens a transaction. Inside it, K302_GIPutSub
' walks the top level of the 明細情報 table and the recursive K302_GIUpd walks each level below; both
' hand selected lines to K302_GIPutSet or K302_GIUpdSet, which insert one row each. The depth
' counter lngKai is passed by reference through the whole walk, and together with the level limit,
' intKub and GlobB.Database_District it decides which lines are written and into which text
' columns. New rows are numbered from a counter held on the form, so the same form object has to
' be passed down the entire walk.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module K302B

    '  ------------------------------------------------------------------
    '   機能      : 見積書に取り込む
    '  ------------------------------------------------------------------
    Public Function K302_GIPut(ByRef frm As Object, ByVal ds As DataSet, ByRef strNo As String,
                                   ByRef intLevel As Integer, ByRef blnKeihi As Boolean, Optional ByRef intTab As Short = 0) As Boolean
        '  ------------------------------------------------------------------
        Dim cmd As New ADODB_Processing.Command
        ' K302_GIPut returns False on a No answer, on an E900F call whose form flags forbid
        ' overwriting, and on every logged failure, including one raised after the commit. It
        ' returns True when no open form matches the tab, when E900F passes ds as Nothing, and
        ' when the load and refresh finish. strNo must hold a number: CShort below converts it,
        ' and a non-numeric string throws to the caller before the progress bar is opened and
        ' before the Try.
        Dim rs As New ADODB_Processing.Recordset
        ' GridArray_Get fills this structure for the matched grid row. Its bytKub, lngTbl and
        ' lngRec values, together with the tool number and lngUID, form the key used by the
        ' existence check, the delete and every insert.
        Dim typFormGrid As GridColumn_Parameter

        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim bytKub As Byte
        ' Only intKub 11 sets this value, from the first 明細情報 row whose ID1 is 10. Every other
        ' layout passes 0, and in that case rea010 is written as 0.
        Dim curCyo As Decimal            '調査見積時 掛率
        Dim intTool As Short
        Dim lngUID As Integer
        Dim intKub As Short
        Dim lngKai As Integer
        ' This variable starts as a tab index that is compared with each form's intTab. After a
        ' match it is reused as the grid row number read from FpSpread1.Tag, and later from
        ' FpSpread2.Tag.
        Dim intGRow As Short             'グリッドアクティブRow
        ' ry travels down the walk as dblRit, the multiplier applied to every quantity. It is
        ' fixed at 1 here, so a quantity of 2.5 is only rounded, never scaled.
        Dim ry As Double
        ' intStart is a local copy of intLevel, passed down as the depth limit lngMax. A value of
        ' 0 means no limit. With 2, descent stops once lngKai reaches 2.
        Dim intStart As Integer
        Dim strSql As String
        Dim rsD(3) As ADODB.Recordset
        ' The form whose rows are being replaced in an open transaction, and its int002 count
        ' before the delete.
        Dim TrnForm As Object = Nothing
        Dim intCount As Integer

        ' Under Option Strict Off, members of frm and wForm such as intTool, intTab and FpSpread1
        ' are looked up at run time. A form that lacks one throws MissingMemberException. These
        ' two reads sit before the Try, so such an exception reaches the caller, whereas inside
        ' the Try it is logged with code 6.
        intTool = frm.intTool
        lngUID = frm.lngUID
        ' intKub selects the layout. Only 2, 4, 11, 12 and 101 lead to inserts below.
        intKub = CShort(strNo)
        ry = 1

        PBar(-1, 4, "設計書 読込中") '### 20060119

        PBar(4, 0, "")
        ' E900F supplies the tab number through intTab. Any other caller uses the selected index
        ' of its TabControl1. The loop below matches this value against each open form's intTab.
        If frm.Name = "E900F" Then
            intGRow = intTab
        Else
            intGRow = frm.TabControl1.SelectedIndex
        End If

        Try                             '### 20060119
            ' The loop handles only the first E310F or E410F whose intTab matches, because Exit
            ' For follows the Select below. When no form matches, nothing is read, deleted or
            ' written, and the function still reaches the final True.
            For Each wForm As Object In My.Application.OpenForms
                If wForm.Name = "E310F" Or wForm.Name = "E410F" Then
                    If wForm.intTab = intGRow Then
                        ' CInt throws when the Tag is not numeric, and the outer Catch then logs
                        ' code 6. The converted Tag is the grid row whose key GridArray_Get
                        ' returns.
                        intGRow = CInt(wForm.FpSpread1.Tag)
                        Call wForm.Frm.GridArray_Get(intGRow, 0, typFormGrid)
                        bytKub = typFormGrid.bytKub
                        lngTbl = typFormGrid.lngTbl
                        lngRec = typFormGrid.lngRec

                        ' The values 6 and 7 equal DialogResult.Yes and DialogResult.No.
                        ' Presetting 6 makes the code go ahead as if the user had answered Yes
                        ' when no detail rows exist yet, since the question is asked only when
                        ' rows are found.
                        My.Settings.Q000F_Action = 6

                        ' Because + binds tighter than &, the tool number is added before
                        ' concatenation. For example, lngTbl 40, intTool 3, lngUID 120, bytKub 1
                        ' and lngRec 5 give a query on t_0040 with tin000 = 23, int000 = 120,
                        ' tin001 = 1, int001 = 5 and int002 > 0. The delete and the inserts must
                        ' use the same offset of 20 to address these rows.
                        strSql = SQL_SELECT_FROM("t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(lngTbl, "0000")) &
                            " WHERE tin000 = " & intTool + 20 &
                            " AND int000 = " & lngUID &
                            " AND tin001 = " & bytKub &
                            " AND int001 = " & lngRec &
                            " AND int002 > 0"

                        If rs.Open(My.Settings.ADODB_ConnectionClass, rsD(3), strSql) = True Then
                            Try
                                ' A successful MoveFirst means at least one detail row with int002
                                ' above zero exists. Only then does E900F need both
                                ' wForm.blnDefault and wForm.blnSys set, and only then is any
                                ' other caller asked to confirm.
                                If rs.MoveFirst(rsD(3)) = True Then
                                    '既存データへの上書き?
                                    If frm.Name = "E900F" Then
                                        '他坪数の呼び出し(単位見積,確率見積,見積複写→見積複写)?

                                        If wForm.blnDefault = False Then
                                            ' Exit Function inside this Try still runs the inner
                                            ' Finally, which closes the recordset, and then the
                                            ' outer Finally. No delete or transaction has started
                                            ' at this point.
                                            K302_GIPut = False
                                            Exit Function
                                        End If
                                        '坪数で積算された見積
                                        If wForm.blnSys = False Then
                                            K302_GIPut = False
                                            Exit Function
                                        End If
                                    Else
                                        Beep()
                                        ' Button2 (No) is the default, so pressing Enter declines.
                                        ' The DialogResult is stored as its integer value, 6 or 7,
                                        ' and the Select below dispatches on it.
                                        My.Settings.Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                    End If
                                End If
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                K302_GIPut = False
                                Exit Function
                            Finally
                                ' The check recordset is closed on every path before the delete is
                                ' issued, so the delete does not run while this read is still
                                ' open.
                                rs.Close(rsD(3))
                            End Try
                        Else
                            ' When the existence query cannot be opened, the function logs code 2
                            ' and returns before anything is deleted.
                            Log(2, rs.Exception, EventLogEntryType.Warning) '###173
                            K302_GIPut = False
                            Exit Function
                        End If

                        ' Only 6 continues with the load. 7 returns False with the old rows
                        ' untouched.
                        Select Case My.Settings.Q000F_Action
                            Case 6
                                If frm.Name = "E900F" Then
                                    ' When E900F passes no DataSet, the function returns True
                                    ' after running only the checks above. Nothing is deleted and
                                    ' no transaction is started.
                                    If ds Is Nothing Then
                                        K302_GIPut = True
                                        Exit Function
                                    End If
                                End If
                                PBar(4, 0, "")

                                '旧データを削除する。
                                cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                ' The delete and the inserts run in one transaction, committed once
                                ' every row is written, so a failure after this point keeps the old
                                ' detail rows.
                                cmd.CommandText =
                                   "DELETE FROM t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(lngTbl, "0000") &
                                        " WHERE tin000 = " & CStr(intTool + 20) &
                                        " AND int000 = " & CStr(lngUID) &
                                        " AND tin001 = " & CStr(bytKub) &
                                        " AND int001 = " & CStr(lngRec) &
                                        " AND int002 > 0"          '###

                                ' The transaction begins just before the delete. From here until
                                ' the commit, each return goes through the outer Finally, which
                                ' uses TrnForm to decide what to undo.
                                My.Settings.ADODB_ConnectionClass.BeginTrans()
                                If cmd.Execute(My.Settings.ADODB_ConnectionClass, ,, , ) = True Then
                                    '事前に摘要数が設定されている場合は重複数を戻す。
                                    Select Case lngTbl
                                        ' The form counter supplies each new int002. Its value
                                        ' before the delete is saved in intCount, and the counter
                                        ' restarts at 0 so the first inserted row gets int002 1.
                                        ' For example, a counter at 17 leaves intCount 17, and the
                                        ' new rows are numbered 1, 2, 3 onward. Other tables leave
                                        ' both counters alone.
                                        Case 40
                                            intCount = wForm.t_0040_int002_Count
                                            wForm.t_0040_int002_Count = 0
                                        Case 50
                                            intCount = wForm.t_0050_int002_Count
                                            wForm.t_0050_int002_Count = 0
                                    End Select
                                    ' TrnForm is set only after a successful delete. A later
                                    ' failed exit therefore hands this form, lngTbl and the saved
                                    ' count to GIPutRollback in the Finally.
                                    TrnForm = wForm
                                Else
                                    Log(3, cmd.Exception, EventLogEntryType.Warning) '###173
                                    ' When the delete fails, the transaction is rolled back here.
                                    ' TrnForm is still Nothing, so the Finally does not call
                                    ' GIPutRollback for this path.
                                    My.Settings.ADODB_ConnectionClass.RollbackTrans()
                                    K302_GIPut = False
                                    Exit Function
                                End If

                                PBar(4, 0, "")
                                ' lngKai counts depth during the walk. It starts at 0 for the top
                                ' level, and each descent raises it and then lowers it again, so
                                ' it is back at 0 before the optional second pass.
                                intStart = intLevel
                                lngKai = 0
                                ' An intKub outside these cases inserts nothing, yet the delete
                                ' above is still committed.
                                Select Case intKub
                                    ' The first pass reads top-level lines (ParentID 0) with
                                    ' intKei 0, so prices come from 単価. When blnKeihi is set, a
                                    ' second pass reads the children of ParentID 2 with intKei 2,
                                    ' where 金額 replaces the price and K302_GIUpd skips lines whose
                                    ' amount is zero.
                                    Case 2
                                        'FpSpread
                                        If K302_GIPutSub(wForm, ds, intKub _
                                               , 0, intTool, lngUID _
                                               , bytKub, lngTbl _
                                               , lngRec, 0 _
                                               , intStart, lngKai _
                                               , ry, curCyo _
                                               , "", "", "") = True Then
                                            '正常終了
                                        Else
                                            K302_GIPut = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                        ' The second pass shares the form counter with the first,
                                        ' so its rows continue the int002 numbering after the
                                        ' first pass's rows instead of restarting.
                                        If blnKeihi = True Then
                                            'FpSpread
                                            If K302_GIPutSub(wForm, ds, intKub _
                                                   , 2, intTool, lngUID _
                                                   , bytKub, lngTbl _
                                                   , lngRec, 2 _
                                                   , intStart, lngKai _
                                                   , ry, curCyo _
                                                   , "", "", "") = True Then
                                                '正常終了
                                            Else
                                                K302_GIPut = False
                                                Exit Function
                                                'エラー処理
                                            End If
                                        End If
                                    ' Layouts 4 and 12 make a single pass over ParentID 0 and
                                    ' ignore blnKeihi.
                                    Case 4, 12
                                        '非設計書出力
                                        If K302_GIPutSub(wForm, ds, intKub _
                                               , 0, intTool, lngUID _
                                               , bytKub, lngTbl _
                                               , lngRec, 0 _
                                               , intStart, lngKai _
                                               , ry, curCyo _
                                               , "", "", "") = True Then
                                            '正常終了
                                        Else
                                            K302_GIPut = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                    ' curCyo is read before the walk because K302_GIPutSet and
                                    ' K302_GIUpdSet divide by it for rea010. A null amount gives
                                    ' 0, and when no row has ID1 10, curCyo keeps its initial 0.
                                    Case 11
                                        For Each DT As DataTable In ds.Tables
                                            With DT
                                                If .TableName = "明細情報" Then
                                                    Dim dRow() As DataRow = .Select("ID1 = 10")
                                                    For i As Integer = 0 To dRow.GetUpperBound(0)
                                                        If Not IsDBNull(dRow(i)("金額")) Then curCyo = dRow(i)("金額") Else curCyo = 0
                                                        ' Exit For takes only the first matching row's
                                                        ' amount, even if several rows have ID1 10.
                                                        Exit For
                                                    Next
                                                End If
                                            End With
                                        Next
                                        'FpSpread
                                        If K302_GIPutSub(wForm, ds, intKub _
                                               , 0, intTool, lngUID _
                                               , bytKub, lngTbl _
                                               , lngRec, 0 _
                                               , intStart, lngKai _
                                               , ry, curCyo _
                                               , "", "", "") = True Then
                                            '正常終了
                                        Else
                                            K302_GIPut = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                        If blnKeihi = True Then
                                            'FpSpread
                                            If K302_GIPutSub(wForm, ds, intKub _
                                                   , 2, intTool, lngUID _
                                                   , bytKub, lngTbl _
                                                   , lngRec, 2 _
                                                   , intStart, lngKai _
                                                   , ry, curCyo _
                                                   , "", "", "") = True Then
                                                '正常終了
                                            Else
                                                K302_GIPut = False
                                                Exit Function
                                                'エラー処理
                                            End If
                                        End If
                                    ' Layout 101 makes a single pass. K302_GIPutSub writes nothing
                                    ' at the top level for it and descends only below lines whose
                                    ' 区分 is "A".
                                    Case 101
                                        'FpSpread
                                        If K302_GIPutSub(wForm, ds, intKub _
                                               , 0, intTool, lngUID _
                                               , bytKub, lngTbl _
                                               , lngRec, 0 _
                                               , intStart, lngKai _
                                               , ry, curCyo _
                                               , "", "", "") = True Then
                                            '正常終了
                                        Else
                                            K302_GIPut = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                End Select

                                ' The commit follows all passes. Clearing TrnForm keeps the
                                ' Finally from rolling back. An exception after this point still
                                ' makes the function return False, but the new rows stay
                                ' committed.
                                My.Settings.ADODB_ConnectionClass.CommitTrans()
                                TrnForm = Nothing
                                ' The grids are refreshed only when M000B.M000Upd returns True.
                                ' The CType calls require wForm to be an E310F for table 40 and an
                                ' E410F for table 50; otherwise InvalidCastException is logged by
                                ' the outer Catch as code 6.
                                Select Case lngTbl
                                    Case 40
                                        If M000B.M000Upd(wForm) = True Then
                                            'FpSpread
                                            intGRow = CInt(wForm.FpSpread1.Tag)
                                            E300B.E300Mei(CType(wForm, E310F), intGRow, 20, bytKub, lngTbl, lngRec, 0)
                                            ' The last argument passes the active row index of
                                            ' FpSpread1's first sheet.
                                            E300B.E300Ole(CType(wForm, E310F), intGRow, 20, bytKub, lngTbl, lngRec, wForm.FpSpread1.Sheets(0).ActiveRowIndex)
                                        End If
                                    Case 50
                                        If M000B.M000Upd(wForm) = True Then
                                            'FpSpread
                                            intGRow = CInt(wForm.FpSpread1.Tag)
                                            ' Table 50 is refreshed twice: first for the grid row
                                            ' tagged on FpSpread1, then for the row tagged on
                                            ' FpSpread2, with intGRow reread from each Tag.
                                            E400B.E400Mei(CType(wForm, E410F), intGRow, 20, bytKub, lngTbl, lngRec, 0)
                                            'FpSpread
                                            E400B.E400Ole(CType(wForm, E410F), intGRow, 20, bytKub, lngTbl, lngRec, wForm.FpSpread1.Sheets(0).ActiveRowIndex)

                                            '###ADD-S 2012/07/09 かきっかけ該当行にも入れる。
                                            intGRow = CInt(wForm.FpSpread2.Tag)
                                            'FpSpread
                                            E400B.E400Mei(CType(wForm, E410F), intGRow, 20, bytKub, lngTbl, lngRec, wForm.FpSpread1.Sheets(0).ActiveRowIndex)
                                            'FpSpread
                                            E400B.E400Ole(CType(wForm, E410F), intGRow, 20, bytKub, lngTbl, lngRec, wForm.FPspread2.Sheets(0).ActiveRowIndex)
                                            '###ADD-E 2012/07/09
                                        End If
                                End Select
                            ' On a No answer the function returns False without deleting anything.
                            ' No transaction exists on this path.
                            Case 7
                                K302_GIPut = False
                                Exit Function
                        End Select
                        ' This Exit For stops the form scan after the first match, whatever the
                        ' outcome of the load.
                        Exit For

                    End If

                End If
            Next
        Catch ex As Exception
            ' Any exception inside the Try is logged here with code 6, including late-bound member
            ' lookups, Tag conversions and casts.
            Log(6, ex.Message, EventLogEntryType.Error)
            K302_GIPut = False
            Exit Function
        Finally
            ' Runs on every exit, including the Exit Function returns inside the loop, so the
            ' progress bar is always closed, and a load that failed after the delete is rolled
            ' back with the form's count.
            If TrnForm IsNot Nothing Then GIPutRollback(TrnForm, lngTbl, intCount)
            PBar(4, 0, "") '### 20060120
            PBar(1, 0, "") '### 20060120
        End Try

        ' The function reaches this line when the scan ends without a False return, whether or not
        ' a form matched.
        K302_GIPut = True

    End Function

    '  ------------------------------------------------------------------
    Public Function K302_GIPutSub(ByRef Hyofrm As Object, ByVal ds As DataSet, ByRef intKub As Short _
                                 , ByRef intKei As Short, ByRef intTool As Short, ByRef lngUID As Integer _
                                 , ByRef bytKub As Byte, ByRef lngTbl As Integer _
                                 , ByRef lngRec As Integer, ByRef lng004 As Integer _
                                 , ByRef lngMax As Integer, ByRef lngKai As Integer _
                                 , ByRef dblRit As Double, ByRef curCyo As Decimal _
                                 , ByRef strB01 As String, ByRef strB02 As String, ByRef strB03 As String) As Boolean
        '  ------------------------------------------------------------------
        Dim rs As New ADODB_Processing.Recordset

        ' K302_GIPutSub processes one set of sibling lines: the 明細情報 rows whose ParentID equals
        ' lng004, ordered by Line. For layouts 2 and 11 it inserts each line through
        ' K302_GIPutSet. For every layout, lines whose 区分 qualifies descend into their own
        ' children through K302_GIUpd, one level deeper. It returns False at the first failed
        ' insert or descent; rows already written stay in the open transaction for the caller to
        ' deal with.
        Dim curKin As Decimal
        Dim curSuk As Decimal
        Dim curSuu As Decimal
        Dim curTan As Decimal
        Dim dblWrk As Double

        '#**----------------------------------##
        Dim intKubun As Integer
        Dim rsD(3) As ADODB.Recordset

        ' Only a table named 明細情報 is read. When the DataSet has no such table, the loop writes
        ' nothing and the method returns True.
        For Each DT As DataTable In ds.Tables
            With DT
                If .TableName = "明細情報" Then
                    ' The filter is a DataTable expression. For example, lng004 2 gives "ParentID
                    ' = 2", and the result is sorted by the Line column. Deeper levels are found
                    ' by using a row's ID1 as the next ParentID.
                    Dim dRow() As DataRow = .Select("ParentID = " & lng004, "Line")
                    For i As Integer = 0 To dRow.GetUpperBound(0)

                        ' This ID1 becomes the ParentID filter for the descent below. Under Option
                        ' Strict Off the conversion is implicit, and a null ID1 throws, which
                        ' reaches K302_GIPut's outer Catch.
                        intKubun = dRow(i)("ID1")

                        Dim kmk As String
                        Dim kik As String
                        Dim kbn As String
                        Dim tan As String

                        ' Null text columns become empty strings, except 区分, which becomes a
                        ' single space so that it matches none of the A, B, C or J tests below.
                        ' Null numeric columns become 0.
                        If Not IsDBNull(dRow(i)("名称")) Then kmk = dRow(i)("名称") Else kmk = ""
                        If Not IsDBNull(dRow(i)("規格")) Then kik = dRow(i)("規格") Else kik = ""
                        PBar(2, 0, "設計書 読込中 " & kmk & " " & kik)

                        If Not IsDBNull(dRow(i)("区分")) Then kbn = dRow(i)("区分") Else kbn = " "
                        If Not IsDBNull(dRow(i)("単位")) Then tan = dRow(i)("単位") Else tan = ""
                        If Not IsDBNull(dRow(i)("数量")) Then curSuu = dRow(i)("数量") Else curSuu = 0
                        If Not IsDBNull(dRow(i)("単価")) Then curTan = dRow(i)("単価") Else curTan = 0
                        If Not IsDBNull(dRow(i)("金額")) Then curKin = dRow(i)("金額") Else curKin = 0
                        If Not IsDBNull(dRow(i)("算定数量")) Then curSuk = dRow(i)("算定数量") Else curSuk = 0
                        Select Case intKub

                            Case 2, 11
                                ' The line's 区分 travels as strTyp. The ancestor names are empty
                                ' because there are no ancestors at the top level.
                                If K302_GIPutSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curCyo, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                    '正常終了
                                Else
                                    K302_GIPutSub = False
                                    Exit Function
                                    'エラー処理
                                End If
                            ' Layouts 4, 12 and 101 write no top-level row. Only the descent below
                            ' can produce rows for them.
                            Case 4, 12

                            Case 101

                            Case Else

                        End Select

                        If kbn = "B" Or kbn = "C" Or kbn = "J" Then
                            If curSuk = 0 Then
                                dblWrk = 0
                            Else
                                dblWrk = dblRit * curSuu / curSuk
                            End If
                        Else
                            dblWrk = dblRit * curSuu * curSuk
                        End If
                        Select Case intKub
                            ' A line descends when lngMax is 0 (no limit) or lngKai is below it.
                            ' With lngMax 2, a top-level line at lngKai 0 reaches its children at
                            ' depth 1; inside K302_GIUpd, depth 1 reaches depth 2, and depth 2
                            ' goes no further. Lowering lngKai after the call keeps the next
                            ' sibling at the same depth.
                            Case 2, 4, 11, 12 '施工数量,単価,金額
                                If kbn = "A" Or kbn = "C" Then '数量、数量単価、数量単価金額
                                    If lngMax = 0 Or lngKai < lngMax Then
                                        lngKai = lngKai + 1
                                        ' This line's ID1 is passed as the parent for the next
                                        ' level. The last argument is the literal False, so any
                                        ' flag K302_GIUpd raises on it is lost.
                                        If K302_GIUpd(Hyofrm, ds, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, intKubun, lngMax, lngKai, dblRit, curCyo, "", "", "", False) = True Then
                                            '正常終了
                                        Else
                                            K302_GIPutSub = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                        lngKai = lngKai - 1
                                    End If
                                End If
                            ' Layout 101 descends only below lines whose 区分 is "A", under the same
                            ' depth limit.
                            Case 101
                                '資機材単価
                                If kbn = "A" Then
                                    If lngMax = 0 Or lngKai < lngMax Then
                                        lngKai = lngKai + 1
                                        If K302_GIUpd(Hyofrm, ds, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, intKubun, lngMax, lngKai, dblRit, curCyo, "", "", "", False) = True Then
                                            '正常終了
                                        Else
                                            K302_GIPutSub = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                        lngKai = lngKai - 1
                                    End If
                                End If

                        End Select
                    Next
                End If
            End With
        Next

        ' True means every top-level line was processed without a failed insert or descent.
        K302_GIPutSub = True
    End Function

    '  ------------------------------------------------------------------
    Public Function K302_GIPutSet(ByRef Hyofrm As Object, ByRef intKub As Short _
                             , ByRef intKei As Short, ByRef intTool As Short _
                             , ByRef lngUID As Integer, ByRef bytKub As Byte _
                             , ByRef lngTbl As Integer, ByRef lngRec As Integer _
                             , ByRef lngMax As Integer, ByRef lngKai As Integer _
                             , ByRef dblRit As Double, ByRef curCyo As Decimal _
                             , ByRef strTyp As String, ByRef strB01 As String _
                             , ByRef strB02 As String, ByRef strB03 As String _
                             , ByRef strNam As String, ByRef strKik As String _
                             , ByRef strTan As String, ByRef curSuu As Decimal _
                             , ByRef curTan As Decimal, ByRef curKin As Decimal) As Boolean
        '  ------------------------------------------------------------------
        Dim rsI As New ADODB_Processing.Recordset
        ' K302_GIPutSet appends one row for a top-level line. It opens the table t_ followed by
        ' lngTbl in four digits with a dynamic, optimistic cursor, calls AddNew, and gives every
        ' column a neutral value based on its three-letter prefix. It then writes the key columns
        ' and the next int002, fills the layout columns chosen by intKub and
        ' GlobB.Database_District, and calls Update. When the district matches none of a layout's
        ' cases, the row keeps only the defaults and keys.
        Dim rsD(3) As ADODB.Recordset
        Dim strSql As String
        Dim rsFie As Object         ' ADODB.Recordset._Recordset
        Dim test As String

        ' The whole table is selected only so that a new row can be added to it. Nothing is read
        ' from the existing rows.
        strSql = SQL_SELECT_FROM("t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(lngTbl, "0000"))
        If rsI.Open(My.Settings.ADODB_ConnectionClass, rsD(3), strSql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rsI.AddNew(rsD(3)) = True Then
                    ' The column prefix sets the default: tin, mon, sin, int and rea get 0, dat
                    ' gets today's date, and vch and tex get an empty string. Columns starting
                    ' with ima, or with any other prefix, keep whatever AddNew gives them. The
                    ' layout code then overwrites only the columns it needs.
                    For Each rsFie In rsD(3).Fields
                        test = VB.Left(rsFie.Name, 3) '# 20040212
                        Select Case test '# 20040212
                            Case "tin", "mon", "sin", "int", "rea"
                                rsD(3).Fields(rsFie.Name).Value = 0
                            Case "dat"
                                rsD(3).Fields(rsFie.Name).Value = Today
                            Case "ima"
                                '取込情報
                            Case "vch", "tex"
                                rsD(3).Fields(rsFie.Name).Value = ""
                        End Select
                    Next
                    ' These four keys match the existence query and the delete in K302_GIPut. A
                    ' later load can therefore find and replace this row, provided its int002 is
                    ' above zero.
                    rsD(3).Fields("tin000").Value = intTool + 20 '#
                    rsD(3).Fields("int000").Value = lngUID
                    rsD(3).Fields("tin001").Value = bytKub
                    rsD(3).Fields("int001").Value = lngRec
                    ' The counter lives on the form and is read and written through late binding.
                    ' Starting from 0, the first row gets 1, the second 2, and so on across both
                    ' insert routines. The increment happens before Update, so a failed Update
                    ' still leaves the counter advanced. For other tables int002 keeps the 0 from
                    ' the default loop.
                    Select Case lngTbl
                        Case 40
                            Hyofrm.t_0040_int002_Count = Hyofrm.t_0040_int002_Count + 1
                            rsD(3).Fields("int002").Value = Hyofrm.t_0040_int002_Count
                        Case 50
                            Hyofrm.t_0050_int002_Count = Hyofrm.t_0050_int002_Count + 1
                            rsD(3).Fields("int002").Value = Hyofrm.t_0050_int002_Count
                    End Select
                    Select Case intKub
                        Case 2
                            '見積調査表 数量単価
                            Select Case GlobB.Database_District '###
                                ' For districts 86 and 89, Int(x + 0.5) rounds half up to a whole
                                ' number. For example, curSuu 2.5 with dblRit 1 gives int010 3,
                                ' while 2.4 gives 2. mon011 rounds the unrounded product, so 2.5 ×
                                ' 101 = 252.5 becomes 253, not 3 × 101.
                                Case 86, 89 'ユニット単価ユニット内訳書
                                    rsD(3).Fields("vch010").Value = strNam
                                    rsD(3).Fields("vch011").Value = strKik
                                    rsD(3).Fields("vch012").Value = ""
                                    rsD(3).Fields("vch013").Value = ""
                                    rsD(3).Fields("vch014").Value = ""
                                    rsD(3).Fields("vch015").Value = strTan
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                    ' intKei 0, the main pass, takes 単価 as the price. intKei 2,
                                    ' the expense pass, uses 金額 instead and multiplies that by the
                                    ' quantity for mon011.
                                    Select Case intKei
                                        Case 0
                                            rsD(3).Fields("mon010").Value = curTan
                                            rsD(3).Fields("mon011").Value = Int((curSuu * dblRit * curTan) + 0.5)
                                        Case 2
                                            rsD(3).Fields("mon010").Value = curKin
                                            rsD(3).Fields("mon011").Value = Int((curSuu * dblRit * curKin) + 0.5)
                                    End Select
                                ' District 87 writes a price but no mon011, which keeps the 0 set
                                ' by the default loop.
                                Case 87 '直接工事費
                                    rsD(3).Fields("vch010").Value = strNam
                                    rsD(3).Fields("vch011").Value = strKik
                                    rsD(3).Fields("vch012").Value = ""
                                    rsD(3).Fields("vch013").Value = ""
                                    rsD(3).Fields("vch014").Value = ""
                                    rsD(3).Fields("vch015").Value = strTan
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                    Select Case intKei
                                        Case 0
                                            rsD(3).Fields("mon010").Value = curTan
                                        Case 2
                                            rsD(3).Fields("mon010").Value = curKin
                                    End Select
                            End Select
                        Case 4
                            '施工単価項目別表
                            Select Case GlobB.Database_District '###
                                ' Empty Case branches match their district and write nothing more,
                                ' so a row for district 86 or 88 here carries only keys and
                                ' defaults.
                                Case 86 'ユニット単価
                                Case 87 '直接工事費
                                    rsD(3).Fields("vch010").Value = ""
                                    rsD(3).Fields("vch011").Value = ""
                                    rsD(3).Fields("vch012").Value = strNam & " " & strKik
                                    rsD(3).Fields("vch013").Value = strTan
                                    ' The quantity is rounded to two decimals, so 12.346 × 1
                                    ' becomes 1235.1 after scaling and adding 0.5, floors to 1235,
                                    ' and is stored as 12.35. Name and spec are joined with a
                                    ' space in vch012, and the first two text columns stay blank.
                                    rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                Case 88 '工事内訳書
                                Case 89 '工事内訳書
                                    rsD(3).Fields("vch010").Value = ""
                                    rsD(3).Fields("vch011").Value = ""
                                    rsD(3).Fields("vch012").Value = strNam & " " & strKik
                                    rsD(3).Fields("vch013").Value = strTan
                                    rsD(3).Fields("vch014").Value = ""

                                    rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                            End Select
                        Case 11
                            '見積調査表 数量単価金額
                            Select Case GlobB.Database_District '###
                                Case 86 'ユニット単価
                                    rsD(3).Fields("vch010").Value = strNam
                                    rsD(3).Fields("vch011").Value = strKik
                                    rsD(3).Fields("vch012").Value = ""
                                    rsD(3).Fields("vch013").Value = ""
                                    rsD(3).Fields("vch014").Value = strTan
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                    ' rea010 expresses the line's value as a percentage of curCyo.
                                    ' For example, curSuu 2, curTan 500 and curCyo 4000 give 2 ×
                                    ' 500 / 4000 × 100 = 25. The zero test prevents division by
                                    ' zero when no ID1 10 row was found.
                                    If curCyo <> 0 Then
                                        rsD(3).Fields("rea010").Value = (curSuu * dblRit * curTan / curCyo * 100)
                                    Else
                                        rsD(3).Fields("rea010").Value = 0
                                    End If
                                Case 87 '直接工事費
                                Case 88 '工事内訳書
                                Case 89 '工事内訳書
                            End Select
                        Case 12
                            '施工単価項目別表 数量単金
                            Select Case GlobB.Database_District '###
                                Case 86 'ユニット単価
                                Case 87 '直接工事費
                                Case 88 '工事内訳書
                                    ' For layout 12, only district 88 writes name, spec, unit and
                                    ' the rounded whole quantity. The unit goes in vch013.
                                    rsD(3).Fields("vch010").Value = strNam
                                    rsD(3).Fields("vch011").Value = strKik
                                    rsD(3).Fields("vch012").Value = ""
                                    rsD(3).Fields("vch013").Value = strTan
                                    rsD(3).Fields("vch014").Value = ""
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                Case 89 '工事内訳書
                            End Select
                        Case 101 '###
                            ' strTyp carries the line's 区分. An "A" line puts its name in vch010;
                            ' any other line shifts name and spec one column to the right.
                            If strTyp = "A" Then
                                rsD(3).Fields("vch010").Value = strNam
                                rsD(3).Fields("vch011").Value = strKik
                                rsD(3).Fields("vch012").Value = ""
                            Else
                                rsD(3).Fields("vch010").Value = ""
                                rsD(3).Fields("vch011").Value = strNam
                                rsD(3).Fields("vch012").Value = strKik
                            End If
                            rsD(3).Fields("vch013").Value = strTan
                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100 '#
                    End Select
                    ' When Update fails, the code logs code 1 and calls CancelUpdate to drop the
                    ' pending AddNew before returning False. The form counter has already moved
                    ' on.
                    If rsI.Update(rsD(3)) = True Then
                    Else
                        Log(1, rsI.Exception, EventLogEntryType.Warning) '###173
                        rsI.CancelUpdate(rsD(3))
                        K302_GIPutSet = False
                        Exit Function
                    End If
                Else
                    Log(2, rsI.Exception, EventLogEntryType.Warning) '###173
                    K302_GIPutSet = False
                    Exit Function
                End If
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                K302_GIPutSet = False
                Exit Function
            Finally
                ' The Finally closes the table on every path, including the Exit Function returns
                ' inside the Try.
                rsI.Close(rsD(3))
            End Try
        Else
            ' Open failures are logged with code 4. In that case no AddNew was attempted and the
            ' counter is unchanged.
            Log(4, rsI.Exception, EventLogEntryType.Warning) '###173
            K302_GIPutSet = False
            Exit Function
        End If
        K302_GIPutSet = True
    End Function

    '  ------------------------------------------------------------------
    Public Function K302_GIUpd(ByRef Hyofrm As Object, ByVal ds As DataSet, ByRef intKub As Short _
                                 , ByRef intKei As Short, ByRef intTool As Short, ByRef lngUID As Integer _
                                 , ByRef bytKub As Byte, ByRef lngTbl As Integer _
                                 , ByRef lngRec As Integer, ByRef lng004 As Integer _
                                 , ByRef lngMax As Integer, ByRef lngKai As Integer _
                                 , ByRef dblRit As Double, ByRef curCyo As Decimal, ByRef strB01 As String _
                                 , ByRef strB02 As String, ByRef strB03 As String, ByRef blnChk As Boolean) As Boolean
        '  ------------------------------------------------------------------
        Dim blnB2T As Boolean
        ' K302_GIUpd handles one level below the top: the children of lng004, sorted by Line, with
        ' lngKai already holding this level's depth (1 for children of a top-level line).
        ' Depending on intKub and the district, each line is inserted through K302_GIUpdSet before
        ' its children, after them, or not at all. Lines whose 区分 is A or C recurse with lngKai
        ' raised and the ancestor names passed down as sB01 to sB03. blnChk is the caller's
        ' blnB2T, which this call may raise so that the caller can decide whether to write its own
        ' line.
        Dim rs As New ADODB_Processing.Recordset

        Dim curKin As Decimal
        Dim curSuk As Decimal
        Dim curSuu As Decimal
        Dim curTan As Decimal
        Dim dblWrk As Double

        '#**----------------------------------##
        Dim intKubun As Integer
        Dim rsD(3) As ADODB.Recordset
        ' sB01 is assigned before each recursive call. sB02 and sB03 start empty, and in the 101
        ' branch they stay empty.
        Dim sB01 As String
        Dim sB02 As String = ""
        Dim sB03 As String = ""

        For Each DT As DataTable In ds.Tables
            With DT
                If .TableName = "明細情報" Then
                    Dim dRow() As DataRow = .Select("ParentID = " & lng004, "Line")
                    For i As Integer = 0 To dRow.GetUpperBound(0)
                        intKubun = dRow(i)("ID1")
                        If Not IsDBNull(dRow(i)("金額")) Then curKin = dRow(i)("金額") Else curKin = 0
                        ' In the expense pass, a line whose 金額 is zero or null is skipped together
                        ' with its whole subtree, because the descent happens later in the same
                        ' iteration.
                        If intKei = 2 And curKin = 0 Then Continue For

                        Dim kmk As String
                        Dim kik As String
                        Dim kbn As String
                        Dim tan As String

                        If Not IsDBNull(dRow(i)("名称")) Then kmk = dRow(i)("名称") Else kmk = ""
                        If Not IsDBNull(dRow(i)("規格")) Then kik = dRow(i)("規格") Else kik = ""
                        PBar(2, 0, "設計書 読込中 " & kmk & " " & kik)

                        If Not IsDBNull(dRow(i)("区分")) Then kbn = dRow(i)("区分") Else kbn = " "
                        If Not IsDBNull(dRow(i)("単位")) Then tan = dRow(i)("単位") Else tan = ""
                        If Not IsDBNull(dRow(i)("数量")) Then curSuu = dRow(i)("数量") Else curSuu = 0
                        If Not IsDBNull(dRow(i)("単価")) Then curTan = dRow(i)("単価") Else curTan = 0
                        If Not IsDBNull(dRow(i)("算定数量")) Then curSuk = dRow(i)("算定数量") Else curSuk = 0
                        Select Case intKub

                            ' For layout 2, every line not skipped is written at its own depth
                            ' before its children, so parents precede their children in int002
                            ' order.
                            Case 2
                                If K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curKin, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                    '正常終了
                                Else
                                    K302_GIUpd = False
                                    Exit Function
                                    'エラー処理
                                End If
                            ' Placing the call in the ElseIf means it runs only when the depth
                            ' test fails. District 87 writes at this point from depth 3 down, and
                            ' district 89 from depth 4. A failed write falls to the Else and
                            ' returns False. Shallower lines are handled by the branches further
                            ' down.
                            Case 4 '数量単価
                                Select Case GlobB.Database_District '###
                                    Case 86 'ユニット単価地区
                                    Case 87 '直接工事費地区
                                        If lngKai < 3 Then
                                        ElseIf K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curKin, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                            '正常終了
                                        Else
                                            K302_GIUpd = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                    Case 88 'ユニット内訳書地区
                                    Case 89 '工事内訳書地区
                                        If lngKai < 4 Then
                                        ElseIf K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curKin, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                            '正常終了
                                        Else
                                            K302_GIUpd = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                End Select

                            ' Layouts 11 and 12 write every line at every depth before descending,
                            ' passing curCyo for the rea010 percentage.
                            Case 11, 12 '数量単価金額、数量単金
                                If K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curCyo, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                    '正常終了
                                Else
                                    K302_GIUpd = False
                                    Exit Function
                                    'エラー処理
                                End If
                            ' Layout 101 writes nothing in this method; it only descends below "A"
                            ' lines further down.
                            Case 101
                                '資機材単価

                            Case Else

                        End Select

                        If kbn = "B" Or kbn = "C" Or kbn = "J" Then
                            If curSuk = 0 Then
                                dblWrk = 0
                            Else
                                dblWrk = dblRit * curSuu / curSuk
                            End If
                        Else
                            dblWrk = dblRit * curSuu * curSuk
                        End If
                        Select Case intKub
                            Case 2, 4, 11, 12 '施工数量
                                If kbn = "A" Or kbn = "C" Then '数量、数量単価、数量単価金額
                                    ' The limit test is the same as in K302_GIPutSub. lngKai is
                                    ' raised before the recursive call and lowered after it, so it
                                    ' always equals the depth of the line being processed when
                                    ' control returns here.
                                    If lngMax = 0 Or lngKai < lngMax Then
                                        lngKai = lngKai + 1
                                        ' The names travel down as ancestors. For example, a
                                        ' depth-1 line P passes sB01 = P to depth 2. A depth-2
                                        ' line Q under it passes sB01 = P and sB02 = Q to depth 3.
                                        ' Depth 4 fills sB03, and deeper levels pass all three
                                        ' unchanged.
                                        Select Case lngKai
                                            Case 2
                                                sB01 = kmk
                                                sB02 = strB02
                                                sB03 = strB03
                                            Case 3
                                                sB01 = strB01
                                                sB02 = kmk
                                                sB03 = strB03
                                            Case 4
                                                sB01 = strB01
                                                sB02 = strB02
                                                sB03 = kmk
                                            Case Else
                                                sB01 = strB01
                                                sB02 = strB02
                                                sB03 = strB03
                                        End Select
                                        ' blnB2T is passed by reference, so the child call may
                                        ' raise it. It is not reset per line, so once raised it
                                        ' stays True for the remaining siblings in this call.
                                        If K302_GIUpd(Hyofrm, ds, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, intKubun, lngMax, lngKai, dblRit, curCyo, sB01, sB02, sB03, blnB2T) = True Then
                                            '正常終了
                                        Else
                                            K302_GIUpd = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                        ' When the flag is set and the layout is 4, a line
                                        ' shallower than the district's limit (3 for 87, 4 for 89)
                                        ' is written now, after its subtree. Its int002 therefore
                                        ' follows those of its descendants.
                                        If blnB2T = True Then
                                            lngKai = lngKai - 1
                                            Select Case intKub
                                                Case 2
                                                Case 4
                                                    Select Case GlobB.Database_District '###
                                                        Case 86 'ユニット単価
                                                        Case 87 '直接工事費
                                                            If lngKai >= 3 Then
                                                            Else
                                                                If K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curCyo, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                                                    '正常終了
                                                                Else
                                                                    K302_GIUpd = False
                                                                    Exit Function
                                                                    'エラー処理
                                                                End If
                                                            End If
                                                        Case 88 '工事内訳書
                                                        Case 89 '工事内訳書
                                                            If lngKai >= 4 Then
                                                            Else
                                                                If K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curCyo, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                                                    '正常終了
                                                                Else
                                                                    K302_GIUpd = False
                                                                    Exit Function
                                                                    'エラー処理
                                                                End If
                                                            End If
                                                    End Select
                                                Case 11
                                                Case 12
                                                Case Else
                                            End Select

                                        Else
                                            ' When the flag is not set, the line is not written.
                                            ' For layout 4, a depth below the district's limit
                                            ' instead raises the caller's blnChk, which becomes
                                            ' the parent level's blnB2T.
                                            lngKai = lngKai - 1

                                            Select Case intKub
                                                Case 4
                                                    Select Case GlobB.Database_District '###
                                                        Case 86 'ユニット単価
                                                        Case 87 '直接工事費
                                                            If lngKai < 3 Then

                                                                blnChk = True
                                                            End If
                                                        Case 88 '工事内訳書
                                                        Case 89 '標準書（共通定数表版）
                                                            If lngKai < 4 Then

                                                                blnChk = True
                                                            End If
                                                    End Select
                                                Case Else
                                            End Select
                                        End If
                                    End If
                                Else
                                    ' Lines not marked A or C reach this branch. For layout 4 in
                                    ' districts 87 and 89, each such line is written exactly once:
                                    ' here when it is shallower than the limit, or at the top of
                                    ' the loop when it is at or beyond it.
                                    Select Case intKub
                                        Case 4
                                            Select Case GlobB.Database_District '###
                                                Case 86 'ユニット単価
                                                Case 87 '直接工事費
                                                    If lngKai < 3 Then
                                                        If K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curCyo, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                                            '正常終了
                                                        Else
                                                            K302_GIUpd = False
                                                            Exit Function
                                                            'エラー処理
                                                        End If
                                                    End If
                                                Case 88 '工事内訳書
                                                Case 89 '標準書（共通定数表版）
                                                    If lngKai < 4 Then
                                                        If K302_GIUpdSet(Hyofrm, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, lngMax, lngKai, dblRit, curCyo, kbn, strB01, strB02, strB03, kmk, kik, tan, curSuu, curTan, curKin) = True Then
                                                            '正常終了
                                                        Else
                                                            K302_GIUpd = False
                                                            Exit Function
                                                            'エラー処理
                                                        End If
                                                    End If
                                            End Select
                                        Case Else
                                    End Select

                                End If

                            ' For layout 101, an "A" line within the limit descends and passes its
                            ' own name as sB01. Both outcomes of the child's flag only restore
                            ' lngKai, so no row is written at this level.
                            Case 101 '資機材単価
                                If kbn = "A" Then
                                    If lngMax = 0 Or lngKai < lngMax Then
                                        lngKai = lngKai + 1
                                        sB01 = kmk
                                        If K302_GIUpd(Hyofrm, ds, intKub, intKei, intTool, lngUID, bytKub, lngTbl, lngRec, intKubun, lngMax, lngKai, dblRit, curCyo, sB01, sB02, sB03, blnB2T) = True Then
                                            '正常終了
                                        Else
                                            K302_GIUpd = False
                                            Exit Function
                                            'エラー処理
                                        End If
                                        If blnB2T = True Then
                                            lngKai = lngKai - 1

                                        Else
                                            lngKai = lngKai - 1
                                        End If
                                    End If
                                End If


                        End Select
                    Next
                End If
            End With
        Next

        ' True means every child at this level and below was processed without a failed insert.
        K302_GIUpd = True
    End Function

    '  ------------------------------------------------------------------
    Public Function K302_GIUpdSet(ByRef Hyofrm As Object, ByRef intKub As Short _
                             , ByRef intKei As Short, ByRef intTool As Short _
                             , ByRef lngUID As Integer, ByRef bytKub As Byte _
                             , ByRef lngTbl As Integer, ByRef lngRec As Integer _
                             , ByRef lngMax As Integer, ByRef lngKai As Integer _
                             , ByRef dblRit As Double, ByRef curCyo As Decimal _
                             , ByRef strTyp As String, ByRef strB01 As String _
                             , ByRef strB02 As String, ByRef strB03 As String _
                             , ByRef strNam As String, ByRef strKik As String _
                             , ByRef strTan As String, ByRef curSuu As Decimal _
                             , ByRef curTan As Decimal, ByRef curKin As Decimal) As Boolean
        '  ------------------------------------------------------------------
        Dim rsI As New ADODB_Processing.Recordset
        ' K302_GIUpdSet inserts one row for a line below the top level. It builds the row the same
        ' way as K302_GIPutSet: the same table open, prefix defaults, keys and int002 counter. The
        ' difference is that name and spec move into later text columns as lngKai grows, and for
        ' layouts 4 and 101 the leading columns carry the ancestor names strB01 to strB03.
        Dim rsD(3) As ADODB.Recordset
        Dim strVch As String
        Dim strSql As String
        Dim rsFie As Object         ' ADODB.Recordset._Recordset
        Dim test As String

        strSql = SQL_SELECT_FROM("t_" & Microsoft.VisualBasic.Compatibility.VB6.Format(lngTbl, "0000"))
        If rsI.Open(My.Settings.ADODB_ConnectionClass, rsD(3), strSql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then
            Try
                If rsI.AddNew(rsD(3)) = True Then
                    For Each rsFie In rsD(3).Fields
                        test = VB.Left(rsFie.Name, 3) '# 20040212
                        Select Case test '# 20040212
                            Case "tin", "mon", "sin", "int", "rea"
                                rsD(3).Fields(rsFie.Name).Value = 0
                            Case "dat"
                                rsD(3).Fields(rsFie.Name).Value = Today
                            Case "ima"
                                '取込情報
                            Case "vch", "tex"
                                rsD(3).Fields(rsFie.Name).Value = ""
                        End Select
                    Next
                    rsD(3).Fields("tin000").Value = intTool + 20 '#
                    rsD(3).Fields("int000").Value = lngUID
                    rsD(3).Fields("tin001").Value = bytKub
                    rsD(3).Fields("int001").Value = lngRec
                    Select Case lngTbl
                        Case 40
                            Hyofrm.t_0040_int002_Count = Hyofrm.t_0040_int002_Count + 1
                            rsD(3).Fields("int002").Value = Hyofrm.t_0040_int002_Count
                        Case 50
                            Hyofrm.t_0050_int002_Count = Hyofrm.t_0050_int002_Count + 1
                            rsD(3).Fields("int002").Value = Hyofrm.t_0050_int002_Count
                    End Select
                    Select Case intKub
                        Case 2
                            '見積調査表 数量単価
                            Select Case GlobB.Database_District '###
                                Case 86, 89 'ユニット単価ユニット内訳書
                                    ' Depth sets the column pair for districts 86 and 89. Depth 1
                                    ' puts name and spec in vch010 and vch011, depth 2 in vch011
                                    ' and vch012, depth 3 in vch012 and vch013, and depth 4 or
                                    ' more in vch013 and vch014. The unit stays in vch015.
                                    Select Case lngKai
                                        Case 1
                                            rsD(3).Fields("vch010").Value = strNam
                                            rsD(3).Fields("vch011").Value = strKik
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = ""
                                            rsD(3).Fields("vch014").Value = ""
                                        Case 2
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = strNam
                                            rsD(3).Fields("vch012").Value = strKik
                                            rsD(3).Fields("vch013").Value = ""
                                            rsD(3).Fields("vch014").Value = ""
                                        Case 3
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = strNam
                                            rsD(3).Fields("vch013").Value = strKik
                                            rsD(3).Fields("vch014").Value = ""
                                        Case Else
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = strNam
                                            rsD(3).Fields("vch014").Value = strKik
                                    End Select
                                    rsD(3).Fields("vch015").Value = strTan
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                    Select Case intKei
                                        Case 0
                                            rsD(3).Fields("mon010").Value = curTan
                                            rsD(3).Fields("mon011").Value = Int((curSuu * dblRit * curTan) + 0.5)
                                        Case 2
                                            rsD(3).Fields("mon010").Value = curKin
                                            rsD(3).Fields("mon011").Value = Int((curSuu * dblRit * curKin) + 0.5)
                                            ' In the expense pass, vch015 is read back right after
                                            ' being set to the line's unit. When the unit is
                                            ' empty, as it is for a null 単位, int010 is set to null
                                            ' instead of keeping the rounded quantity.
                                            If IsDBNull(rsD(3).Fields("vch015").Value) Then
                                                strVch = ""
                                            Else
                                                strVch = rsD(3).Fields("vch015").Value
                                            End If
                                            If Len(strVch) = 0 Then
                                                rsD(3).Fields("int010").Value = DBNull.Value
                                            End If
                                    End Select
                                ' District 87 shifts the columns by depth in the same way as
                                ' districts 86 and 89, but stores only the price, never mon011.
                                ' The rule that clears int010 for an empty unit also applies here.
                                Case 87 '直接工事費
                                    Select Case lngKai
                                        Case 1
                                            rsD(3).Fields("vch010").Value = strNam
                                            rsD(3).Fields("vch011").Value = strKik
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = ""
                                            rsD(3).Fields("vch014").Value = ""
                                        Case 2
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = strNam
                                            rsD(3).Fields("vch012").Value = strKik
                                            rsD(3).Fields("vch013").Value = ""
                                            rsD(3).Fields("vch014").Value = ""
                                        Case 3
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = strNam
                                            rsD(3).Fields("vch013").Value = strKik
                                            rsD(3).Fields("vch014").Value = ""
                                        Case Else
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = strNam
                                            rsD(3).Fields("vch014").Value = strKik
                                    End Select
                                    rsD(3).Fields("vch015").Value = strTan
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                    Select Case intKei
                                        Case 0
                                            rsD(3).Fields("mon010").Value = curTan
                                        Case 2
                                            rsD(3).Fields("mon010").Value = curKin
                                            If IsDBNull(rsD(3).Fields("vch015").Value) Then
                                                strVch = ""
                                            Else
                                                strVch = rsD(3).Fields("vch015").Value
                                            End If
                                            If Len(strVch) = 0 Then
                                                rsD(3).Fields("int010").Value = DBNull.Value
                                            End If
                                    End Select
                            End Select
                        Case 4
                            '施工単価項目別表
                            Select Case GlobB.Database_District '###
                                Case 86 'ユニット単価
                                Case 87 '直接工事費
                                    ' District 87 writes the name alone in vch010 at depth 1 (the
                                    ' spec is not written). At depth 2 the parent name goes to
                                    ' vch010 and the own name to vch011. From depth 3 down, the
                                    ' two ancestors fill vch010 and vch011, and name and spec are
                                    ' joined in vch012. Every depth stores the quantity rounded to
                                    ' two decimals.
                                    Select Case lngKai
                                        Case 1
                                            rsD(3).Fields("vch010").Value = strNam
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = strTan
                                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                        Case 2
                                            rsD(3).Fields("vch010").Value = strB01
                                            rsD(3).Fields("vch011").Value = strNam
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = strTan
                                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                        Case Else
                                            rsD(3).Fields("vch010").Value = strB01
                                            rsD(3).Fields("vch011").Value = strB02
                                            rsD(3).Fields("vch012").Value = strNam & " " & strKik
                                            rsD(3).Fields("vch013").Value = strTan
                                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                    End Select
                                Case 88 '工事内訳書
                                Case 89 '工事内訳書
                                    ' District 89 spreads the ancestors over four levels. From
                                    ' depth 4 down, strB01 to strB03 fill vch010 to vch012 and the
                                    ' line's own name moves to vch014, with the spec not written.
                                    ' The unit is in vch013 at every depth.
                                    Select Case lngKai
                                        Case 1
                                            rsD(3).Fields("vch010").Value = strNam
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = strTan
                                            rsD(3).Fields("vch014").Value = ""
                                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                        Case 2
                                            rsD(3).Fields("vch010").Value = strB01
                                            rsD(3).Fields("vch011").Value = strNam
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = strTan
                                            rsD(3).Fields("vch014").Value = ""
                                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                        Case 3
                                            rsD(3).Fields("vch010").Value = strB01
                                            rsD(3).Fields("vch011").Value = strB02
                                            rsD(3).Fields("vch012").Value = strNam
                                            rsD(3).Fields("vch013").Value = strTan
                                            rsD(3).Fields("vch014").Value = ""
                                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                        Case Else
                                            rsD(3).Fields("vch010").Value = strB01
                                            rsD(3).Fields("vch011").Value = strB02
                                            rsD(3).Fields("vch012").Value = strB03
                                            rsD(3).Fields("vch013").Value = strTan
                                            rsD(3).Fields("vch014").Value = strNam
                                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100
                                    End Select
                            End Select
                        Case 11
                            '見積調査表 数量単価金額
                            Select Case GlobB.Database_District '###
                                Case 86 'ユニット単価
                                    ' Layout 11 in district 86 shifts over only three positions:
                                    ' depth 3 and deeper share vch012 and vch013. The unit goes in
                                    ' vch014, and rea010 uses the same guarded percentage as the
                                    ' top level.
                                    Select Case lngKai
                                        Case 1
                                            rsD(3).Fields("vch010").Value = strNam
                                            rsD(3).Fields("vch011").Value = strKik
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch013").Value = ""
                                        Case 2
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = strNam
                                            rsD(3).Fields("vch012").Value = strKik
                                            rsD(3).Fields("vch013").Value = ""
                                        Case Else
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = strNam
                                            rsD(3).Fields("vch013").Value = strKik
                                    End Select
                                    rsD(3).Fields("vch014").Value = strTan
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                    If curCyo <> 0 Then
                                        rsD(3).Fields("rea010").Value = (curSuu * dblRit * curTan / curCyo * 100)
                                    Else
                                        rsD(3).Fields("rea010").Value = 0
                                    End If
                                Case 87 '直接工事費
                                Case 88 '工事内訳書
                                Case 89 '工事内訳書
                            End Select
                        Case 12
                            '施工単価項目別表 数量単金
                            Select Case GlobB.Database_District '###
                                Case 86 'ユニット単価
                                Case 87 '直接工事費
                                Case 88 '工事内訳書
                                    ' Layout 12 in district 88 shifts name and spec across vch010
                                    ' to vch012 and vch014, leaving vch013 for the unit. For
                                    ' example, at depth 2 the name is in vch011 and the spec in
                                    ' vch012.
                                    Select Case lngKai
                                        Case 1
                                            rsD(3).Fields("vch010").Value = strNam
                                            rsD(3).Fields("vch011").Value = strKik
                                            rsD(3).Fields("vch012").Value = ""
                                            rsD(3).Fields("vch014").Value = ""
                                        Case 2
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = strNam
                                            rsD(3).Fields("vch012").Value = strKik
                                            rsD(3).Fields("vch014").Value = ""
                                        Case Else
                                            rsD(3).Fields("vch010").Value = ""
                                            rsD(3).Fields("vch011").Value = ""
                                            rsD(3).Fields("vch012").Value = strNam
                                            rsD(3).Fields("vch014").Value = strKik
                                    End Select
                                    rsD(3).Fields("vch013").Value = strTan
                                    rsD(3).Fields("int010").Value = Int((curSuu * dblRit) + 0.5)
                                Case 89 '工事内訳書
                            End Select
                        Case 101 '###
                            ' For layout 101, a line whose 区分 is not "A" carries its parent's name
                            ' from strB01 in vch010 and shifts its own name and spec one column
                            ' right.
                            If strTyp = "A" Then
                                rsD(3).Fields("vch010").Value = strNam
                                rsD(3).Fields("vch011").Value = strKik
                                rsD(3).Fields("vch012").Value = ""
                            Else
                                rsD(3).Fields("vch010").Value = strB01
                                rsD(3).Fields("vch011").Value = strNam
                                rsD(3).Fields("vch012").Value = strKik
                            End If
                            rsD(3).Fields("vch013").Value = strTan
                            rsD(3).Fields("mon010").Value = Int(curSuu * dblRit * 100 + 0.5) / 100 '#
                    End Select
                    ' Update failures are handled as in K302_GIPutSet: log code 1, cancel the
                    ' pending AddNew and return False, with the form counter already advanced.
                    If rsI.Update(rsD(3)) = True Then
                    Else
                        Log(1, rsI.Exception, EventLogEntryType.Warning) '###173
                        rsI.CancelUpdate(rsD(3))
                        K302_GIUpdSet = False
                        Exit Function
                    End If
                Else
                    Log(2, rsI.Exception, EventLogEntryType.Warning) '###173
                    K302_GIUpdSet = False
                    Exit Function
                End If
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
                K302_GIUpdSet = False
                Exit Function
            Finally
                ' The Finally closes the recordset on every path, so the recursive walk does not
                ' leave one table handle open per inserted row.
                rsI.Close(rsD(3))
            End Try
        Else
            Log(4, rsI.Exception, EventLogEntryType.Warning) '###173
            K302_GIUpdSet = False
            Exit Function
        End If
        K302_GIUpdSet = True
    End Function

End Module
