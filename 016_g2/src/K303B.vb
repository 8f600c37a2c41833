' Loads a tree of estimate lines from a DataSet into the detail table behind an open E310F or
' E410F sheet, replacing that sheet's existing detail rows. K303_GIPut finds the sheet for the
' current tab and asks before overwriting; from E900F it checks two flags on the sheet instead. It
' then deletes the old rows and walks the top-level rows of the 明細情報 table inside one transaction,
' and K303_GIUpd recurses through each row's children by ParentID. Both methods add a detail row
' only for category J items, or C items whose remark starts with BM, unless a row with the same
' name and spec is already stored. A factor starting at 1 is scaled by each row's quantities and
' handed down the tree, and after the commit the sheet's grids are reloaded.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module K303B
    '   機能      : 業者見積明細取込（棒暫定対応）
    '   作成日付  : 04/10/13
    '------------------------------------------------------------------------------------
    Public Function K303_GIPut(ByRef frm As Object, ByVal ds As DataSet, ByRef strNo As String, Optional ByRef intTab As Short = 0) As Boolean

        '   処理概要　処理選択
        '------------------------------------------------------------------------------------

        Dim ADOcmd As New ADODB_Processing.Command
        ' One wrapper object opens rs(3) twice: first to test whether detail rows exist, then,
        ' after the delete, as the recordset new rows are searched and added to.
        Dim ADOrs As New ADODB_Processing.Recordset
        Dim Field As ADODB.Field
        ' Filled by GridArray_Get with the sheet's kind, table number and record number; together
        ' with tool and UID these key every detail row read or written here.
        Dim r As ModuB.GridColumn_Parameter

        Dim Kub As Byte
        Dim Cnt As Decimal
        Dim Ctp As Decimal
        Dim rtn As Double
        Dim hin As Double

        Dim Ctm As Short
        Dim Tol As Short
        Dim Kkb As Short
        Dim Ckb As Short
        Dim UID As Integer
        Dim Tbl As Integer
        Dim Rec As Integer

        ' Only element 3 of this array is used.
        Dim rs(3) As ADODB.Recordset
        Dim strCol4 As String

        Dim GIsql As String

        Dim strDname As String
        Dim strBiko As String
        ' Holds the name of the most recent top-level row of category A and starts empty. It keeps
        ' its value across loop iterations, so a top-level B or C row passes on the name of
        ' whichever A row came before it.
        Dim tmpB01 As String = ""
        ' The form whose rows are being replaced in an open transaction, and its int002 count
        ' before the delete.
        Dim TrnForm As Object = Nothing
        Dim intCount As Integer

        ' These late-bound reads are outside the Try, so a form without intTool or lngUID throws
        ' to the caller. The tool code is stored plus 20 in tin000 and the UID in int000.
        Tol = frm.intTool
        UID = frm.lngUID
        ' strNo must be numeric text, because CShort throws for anything else and this also runs
        ' before the Try. Its value (3, 8 or 9 below) selects which text columns a new row fills.
        Kkb = CShort(strNo)
        ' Starting factor for the price calculation; each top-level row multiplies or divides it
        ' by its own quantities before passing it to K303_GIUpd.
        rtn = 1

        '   タブインデックス取得
        Call PBar(-1, 4, "設計書 読込中")
        Call PBar(4, 0, "")

        ' The tab number comes from intTab for E900F and from the caller's selected tab otherwise.
        ' It is only used to find the sheet whose intTab matches.
        If frm.Name = "E900F" Then
            Ctm = intTab
        Else
            Ctm = frm.TabControl1.SelectedIndex
        End If

        Try
            ' Only the first E310F or E410F whose intTab equals the tab is processed, because Exit
            ' For follows it. If none matches, nothing is loaded and the function returns True.
            For Each wForm As Object In My.Application.OpenForms
                If wForm.Name = "E310F" Or wForm.Name = "E410F" Then
                    If wForm.intTab = Ctm Then
                        ' Ctm is reused here. From this point it holds the spread's Tag, which is
                        ' the grid index passed to GridArray_Get.
                        Ctm = CInt(wForm.FpSpread1.Tag)
                        Call wForm.Frm.GridArray_Get(Ctm, 0, r)
                        Kub = r.bytKub
                        Tbl = r.lngTbl
                        Rec = r.lngRec

                        '   新規の場合
                        My.Settings.Q000F_Action = vbYes

                        ' Every detail row of this sheet has tin000 = tool + 20, int000 = UID,
                        ' tin001 = kind and int001 = record, and only rows with int002 above 0 are
                        ' taken. For example, with tool 3 and Tbl 40 this reads t_0040 where
                        ' tin000 = 23.
                        GIsql = SQL_SELECT_FROM("t_" & VB6.Format(Tbl, "0000")) & " WHERE tin000 = " & Tol + 20 & " AND int000 = " & UID & " AND tin001 = " & Kub & " AND int001 = " & Rec & " AND int002 > 0"
                        If ADOrs.Open(My.Settings.ADODB_ConnectionClass, rs(3), GIsql, 2, 3) = True Then
                            Try
                                ' When MoveFirst reports a row, details already exist and
                                ' overwrite permission is needed. Without rows the action stays
                                ' vbYes and loading goes ahead unasked.
                                If ADOrs.MoveFirst(rs(3)) = True Then
                                    ' From E900F no question is shown. The overwrite proceeds only
                                    ' when the sheet has both blnDefault and blnSys set; otherwise
                                    ' False is returned before anything is deleted.
                                    If frm.Name = "E900F" Then
                                        If wForm.blnDefault = False Then
                                            Return False
                                        End If
                                        If wForm.blnSys = False Then
                                            Return False
                                        End If
                                    Else
                                        Beep()
                                        ' The answer is stored in Q000F_Action and drives the
                                        ' Select below; the default button is No.
                                        My.Settings.Q000F_Action = MessageBox.Show("既に明細が存在します。上書きして読み込みますか。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                    End If
                                End If
                            Catch ex As Exception
                                Call Log(1, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' Closed before the delete so the same wrapper can reopen rs(3)
                                ' afterwards.
                                ADOrs.Close(rs(3))
                            End Try
                        Else
                            ' A failed open logs the wrapper's exception text and returns False
                            ' while nothing has been deleted yet.
                            Call Log(2, ADOrs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                        ' vbYes covers both an agreed overwrite and the case where no detail rows
                        ' existed. vbNo returns False and nothing is changed.
                        Select Case My.Settings.Q000F_Action
                            Case vbYes
                                ' An E900F call without data only checks whether loading would be
                                ' allowed. True here means no rows existed, or both sheet flags
                                ' were set.
                                If frm.Name = "E900F" AndAlso ds Is Nothing Then
                                    Return True
                                End If

                                Call PBar(4, 0, "")
                                ADOcmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                                ' Uses the same key filter as the select above, so the rows that
                                ' prompted the question are the ones removed.
                                ADOcmd.CommandText = "DELETE FROM t_" & VB6.Format(Tbl, "0000") & " WHERE tin000 = " & Tol + 20 & " AND int000 = " & UID & " AND tin001 = " & Kub & " AND int001 = " & Rec & " AND int002 > 0"

                                ' The delete and the inserts run in one transaction, committed once every row is
                                ' written, so a failure keeps the existing rows.
                                My.Settings.ADODB_ConnectionClass.BeginTrans()
                                ' A failed delete is rolled back right here. TrnForm is still
                                ' Nothing at this point, so the Finally does not roll back a
                                ' second time.
                                If ADOcmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0) <> True Then
                                    Call Log(3, ADOcmd.Exception, EventLogEntryType.Warning)
                                    My.Settings.ADODB_ConnectionClass.RollbackTrans()
                                    Return False
                                Else
                                    ' The sheet's int002 counter is saved in intCount and reset to
                                    ' 0, so new rows are numbered 1, 2, 3 and so on. Setting
                                    ' TrnForm arms the rollback in the Finally, which receives the
                                    ' saved count. Any other table number leaves the counter
                                    ' untouched and intCount at 0.
                                    Select Case Tbl
                                        Case 40
                                            intCount = wForm.t_0040_int002_Count
                                            wForm.t_0040_int002_Count = 0
                                        Case 50
                                            intCount = wForm.t_0050_int002_Count
                                            wForm.t_0050_int002_Count = 0
                                    End Select
                                    TrnForm = wForm
                                End If

                                Call PBar(4, 0, "")
                                ' Reopened after the delete, inside the open transaction. Rows
                                ' added during this load go into this recordset, and it is scanned
                                ' for duplicates.
                                GIsql = SQL_SELECT_FROM("t_" & VB6.Format(Tbl, "0000")) & " WHERE tin000 = " & Tol + 20 & " AND int000 = " & UID & " AND tin001 = " & Kub & " AND int001 = " & Rec & " AND int002 > 0"
                                If ADOrs.Open(My.Settings.ADODB_ConnectionClass, rs(3), GIsql, 2, 3) = True Then
                                    Try
                                        Dim int004 As Integer
                                        ' int004 starts at 0, so the Select below picks the
                                        ' top-level rows (ParentID = 0) in Line order. For Each
                                        ' evaluates that Select only once, so reassigning int004
                                        ' inside the loop does not change which rows are visited.
                                        ' It only carries each row's ID1 on to K303_GIUpd.
                                        int004 = 0
                                        ' ds must not be Nothing past this point. Otherwise the
                                        ' failure is caught inside this Try, the delete is rolled
                                        ' back, and the function returns False.
                                        For Each tbl2 As DataTable In ds.Tables
                                            ' Only the table named 明細情報 is read; any other table
                                            ' in ds is skipped.
                                            If tbl2.TableName = "明細情報" Then
                                                For Each dr As DataRow In tbl2.Select("ParentID = " & int004.ToString, "Line")
                                                    int004 = dr.Item("ID1")
                                                    ' Null columns become empty text or 0. A null 区分
                                                    ' becomes a single space, which matches none of the
                                                    ' categories tested below.
                                                    If Not IsDBNull(dr.Item("名称")) Then
                                                        strDname = dr.Item("名称")
                                                    Else
                                                        strDname = ""
                                                    End If
                                                    If Not IsDBNull(dr.Item("規格")) Then
                                                        strBiko = dr.Item("規格")
                                                    Else
                                                        strBiko = ""
                                                    End If

                                                    ' The progress text shows the name before a trailing
                                                    ' 運転 is removed.
                                                    Call PBar(2, 0, "設計書 読込中 " & strDname & " " & strBiko)

                                                    If Not IsDBNull(dr.Item("備考")) Then
                                                        strCol4 = dr.Item("備考")
                                                    Else
                                                        strCol4 = ""
                                                    End If

                                                    If Not IsDBNull(dr.Item("数量")) Then
                                                        Ctp = dr.Item("数量")
                                                    Else
                                                        Ctp = 0
                                                    End If

                                                    If Not IsDBNull(dr.Item("算定数量")) Then
                                                        Cnt = dr.Item("算定数量")
                                                    Else
                                                        Cnt = 0
                                                    End If

                                                    Dim strItemKbn As String
                                                    If Not IsDBNull(dr.Item("区分")) Then
                                                        strItemKbn = dr.Item("区分")
                                                    Else
                                                        strItemKbn = " "
                                                    End If

                                                    ' Only category J, or C whose 備考 starts with BM,
                                                    ' produces a detail row. Ckb stays 0 until a stored
                                                    ' row matches, and is then -1.
                                                    If strItemKbn = "J" Or (strItemKbn = "C" And Left(strCol4, 2) = "BM") Then
                                                        Ckb = 0

                                                        ' A name ending in 運転 is matched and stored without
                                                        ' those two characters. A name with that ending and
                                                        ' the same name without it therefore count as one
                                                        ' item.
                                                        If Right(strDname, 2) = "運転" Then
                                                            strDname = Left(strDname, Len(strDname) - 2)
                                                        End If

                                                        ' Linear scan of the rows in rs(3). A row whose
                                                        ' vch011 and vch012 equal the name and spec means
                                                        ' the item is already stored, and no second row is
                                                        ' written. These two columns are compared whatever
                                                        ' Kkb is.
                                                        If ADOrs.MoveFirst(rs(3)) = True Then
                                                            Do While rs(3).EOF = False
                                                                If ((strDname = rs(3).Fields("vch011").Value) And (strBiko = rs(3).Fields("vch012").Value)) Then
                                                                    Ckb = -1
                                                                    Exit Do
                                                                Else
                                                                    rs(3).MoveNext()
                                                                End If
                                                            Loop
                                                        End If

                                                        If Ckb = 0 Then
                                                            If ADOrs.AddNew(rs(3)) = True Then
                                                                ' New row defaults by column prefix: tin, mon, sin,
                                                                ' int and rea get 0, dat gets today, vch and tex get
                                                                ' empty text, and ima or any other prefix is not
                                                                ' set. The key columns are overwritten right after.
                                                                For Each Field In rs(3).Fields
                                                                    Select Case Left(Field.Name, 3)
                                                                        Case "tin", "mon", "sin", "int", "rea"
                                                                            rs(3).Fields(Field.Name).Value = 0

                                                                        Case "dat"
                                                                            rs(3).Fields(Field.Name).Value = Today

                                                                        Case "ima"
                                                                        Case "vch", "tex"
                                                                            rs(3).Fields(Field.Name).Value = ""
                                                                    End Select
                                                                Next
                                                                rs(3).Fields("tin000").Value = Tol + 20
                                                                rs(3).Fields("int000").Value = UID
                                                                rs(3).Fields("tin001").Value = Kub
                                                                rs(3).Fields("int001").Value = Rec

                                                                ' int002 comes from the sheet's own counter, which
                                                                ' K303_GIUpd also advances. Numbering therefore
                                                                ' continues through the whole tree in visiting
                                                                ' order. For tables other than 40 and 50, int002
                                                                ' keeps the 0 set above.
                                                                Select Case Tbl
                                                                    Case 40
                                                                        wForm.t_0040_int002_Count = wForm.t_0040_int002_Count + 1
                                                                        rs(3).Fields("int002").Value = wForm.t_0040_int002_Count

                                                                    Case 50
                                                                        wForm.t_0050_int002_Count = wForm.t_0050_int002_Count + 1
                                                                        rs(3).Fields("int002").Value = wForm.t_0050_int002_Count

                                                                End Select

                                                                ' Kkb 3 puts name and spec in vch011 and vch012 and
                                                                ' clears vch010 and vch014; districts 87 and 88 also
                                                                ' set vch013 to 台. Kkb 8 writes name and spec only
                                                                ' for district 87, and Kkb 9 writes them to vch010
                                                                ' and vch011 only for district 88. Every other
                                                                ' combination leaves just the defaults and keys.
                                                                Select Case Kkb
                                                                    Case 3
                                                                        Select Case Database_District
                                                                            Case 86, 89
                                                                                rs(3).Fields("vch010").Value = ""
                                                                                rs(3).Fields("vch011").Value = strDname
                                                                                rs(3).Fields("vch012").Value = strBiko
                                                                                rs(3).Fields("vch014").Value = ""

                                                                            Case 87, 88
                                                                                rs(3).Fields("vch010").Value = ""
                                                                                rs(3).Fields("vch011").Value = strDname
                                                                                rs(3).Fields("vch012").Value = strBiko
                                                                                rs(3).Fields("vch013").Value = "台"
                                                                                rs(3).Fields("vch014").Value = ""
                                                                        End Select

                                                                    Case 8
                                                                        Select Case Database_District
                                                                            Case 86
                                                                            Case 87
                                                                                rs(3).Fields("vch011").Value = strDname
                                                                                rs(3).Fields("vch012").Value = strBiko
                                                                            Case 88

                                                                            Case 89

                                                                        End Select

                                                                    Case 9
                                                                        Select Case Database_District
                                                                            Case 89, 86, 87

                                                                            Case 88
                                                                                rs(3).Fields("vch010").Value = strDname
                                                                                rs(3).Fields("vch011").Value = strBiko
                                                                        End Select
                                                                End Select

                                                                ' A failed Update cancels the pending row before
                                                                ' returning False.
                                                                If ADOrs.Update(rs(3)) <> True Then
                                                                    Call Log(4, ADOrs.Exception, EventLogEntryType.Warning)
                                                                    ADOrs.CancelUpdate(rs(3))
                                                                    Return False
                                                                End If
                                                            Else
                                                                ' A failed AddNew also returns False, and the
                                                                ' Finally then handles the open transaction.
                                                                Call Log(5, ADOrs.Exception, EventLogEntryType.Warning)
                                                                Return False
                                                            End If
                                                        End If
                                                    End If

                                                    '   単価算定
                                                    If strItemKbn = "B" Or strItemKbn = "C" Then
                                                        ' B and C divide the factor by 算定数量 and multiply it
                                                        ' by 数量; any other category multiplies it by both.
                                                        ' With rtn 1, 数量 4 and 算定数量 2, a B row gives 1 * 4 /
                                                        ' 2 = 2 and an A row gives 1 * 4 * 2 = 8. A zero
                                                        ' 算定数量 sets a B or C factor to 0 instead of
                                                        ' dividing.
                                                        If Cnt = 0 Then
                                                            hin = 0
                                                        Else
                                                            hin = rtn * Ctp / Cnt
                                                        End If
                                                    Else
                                                        hin = rtn * Ctp * Cnt
                                                    End If

                                                    ' Only A, B and C rows are expanded. K303_GIUpd
                                                    ' receives this row's ID1 as the parent key, the
                                                    ' computed factor, and a label: the row's own name
                                                    ' for A, or the latest A name for B and C.
                                                    If strItemKbn = "A" Or strItemKbn = "B" Or strItemKbn = "C" Then
                                                        If strItemKbn = "A" Then
                                                            tmpB01 = strDname
                                                        End If
                                                        If K303_GIUpd(wForm, tbl2, Kkb, Tol, UID, Kub, Tbl, Rec, int004, hin, tmpB01) = True Then

                                                        Else
                                                            Return False
                                                        End If
                                                    End If
                                                Next

                                            End If
                                        Next

                                    Catch ex As Exception
                                        Call Log(6, ex.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        ' Closed before the commit and before the grids are
                                        ' reloaded.
                                        ADOrs.Close(rs(3))
                                    End Try
                                Else
                                    Call Log(7, ADOrs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                                ' Reached only when every top-level row and its subtree were
                                ' written. Clearing TrnForm next stops the Finally from undoing
                                ' the committed load.
                                My.Settings.ADODB_ConnectionClass.CommitTrans()
                                TrnForm = Nothing
                                ' M000Upd runs first, and the grids are reloaded only when it
                                ' returns True. Table 40 reloads FpSpread1, and table 50 reloads
                                ' both FpSpread1 and FpSpread2, each using its spread's Tag as the
                                ' grid index. The function returns True either way.
                                Select Case Tbl
                                    Case 40
                                        If M000B.M000Upd(wForm) = True Then
                                            Ctm = CInt(wForm.FpSpread1.Tag)
                                            Call E300B.E300Mei(wForm, Ctm, 20, Kub, Tbl, Rec, 0)
                                            Call E300B.E300Ole(wForm, Ctm, 20, Kub, Tbl, Rec, wForm.FpSpread1.Sheets(0).ActiveRowIndex)
                                        End If
                                    Case 50
                                        If M000B.M000Upd(wForm) = True Then
                                            Ctm = CInt(wForm.FpSpread1.Tag)
                                            Call E400B.E400Mei(wForm, Ctm, 20, Kub, Tbl, Rec, 0)
                                            Call E400B.E400Ole(wForm, Ctm, 20, Kub, Tbl, Rec, wForm.FpSpread1.Sheets(0).ActiveRowIndex)

                                            Ctm = CInt(wForm.FpSpread2.Tag)
                                            Call E400B.E400Mei(wForm, Ctm, 20, Kub, Tbl, Rec, wForm.FpSpread1.Sheets(0).ActiveRowIndex)
                                            Call E400B.E400Ole(wForm, Ctm, 20, Kub, Tbl, Rec, wForm.FPspread2.Sheets(0).ActiveRowIndex)
                                        End If
                                End Select

                            Case vbNo
                                Return False

                        End Select

                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            ' Exceptions from the sheet lookup, late-bound members or the reload end here as
            ' False.
            Call Log(8, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Runs on every exit, including the early returns inside the loop. A load that failed
            ' after the delete is rolled back with the form's count.
            If TrnForm IsNot Nothing Then GIPutRollback(TrnForm, Tbl, intCount)
            ' The progress display is closed on every exit.
            Call PBar(4, 0, "")
            Call PBar(1, 0, "")
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Recursively writes the children of one row: it selects rows of dt whose ParentID is lng004,
    ''' in Line order, and adds detail rows for J items and BM-marked C items not already stored. It
    ''' then descends into A, B and C children with the factor scaled by their quantities. It opens
    ''' no transaction of its own; it writes through the same connection K303_GIPut began one on and
    ''' shares that method's int002 counter via Hyofrm. It returns False on the first failed write
    ''' or exception.
    ''' </summary>
    Public Function K303_GIUpd(ByRef Hyofrm As Object, ByVal dt As DataTable, ByRef intKub As Short, ByRef intTool As Short, ByRef lngUID As Integer, _
                               ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lng004 As Integer, ByRef dblRit As Double, _
                               ByRef strB01 As String) As Boolean
        ''' <summary>品名、規格(見積先)を積上済の資材に反映する
        ''' </summary>
        ''' <param name="Hyofrm">親の表情報ｵﾌﾞｼﾞｪｸﾄ</param>
        ''' <param name="dt">資材(計算済のデーターが入っているものとする)</param>
        ''' <param name="bytKub">種別</param>
        ''' <param name="intTool">ツールコード</param>
        ''' <param name="lngUID">一意キー</param>
        ''' <param name="lngTbl">テーブル</param>
        ''' <param name="lngRec">レコード(欄)</param>

        Dim ADOrs As New ADODB_Processing.Recordset
        Dim Field As ADODB.Field
        Dim Cnt As Decimal
        Dim Ctp As Decimal

        Dim UIDr As DataRow
        Dim Key1 As String = ""
        Dim Key2 As String = ""
        Dim strDname As String
        Dim strBiko As String
        Dim strCol4 As String
        ' Label handed to each child's subtree: the child's own name for an A child, otherwise the
        ' label this call received.
        Dim tmpB01 As String
        Dim intPurchaseCD As Integer
        Dim rs(3) As ADODB.Recordset
        Dim strSql As String
        Dim bytCharge As Short
        ' Factor for one child's subtree, derived from dblRit and the child's quantities.
        Dim wRit As Double

        ' Opens a recordset with the same key filter as K303_GIPut; matching stored rows are
        ' searched for among the rows it returns.
        strSql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & bytKub & " AND int001 = " & lngRec & " AND int002 > 0"
        If ADOrs.Open(My.Settings.ADODB_ConnectionClass, rs(3), strSql, 2, 3) = True Then
            Try
                ' Recursion stops at a row with no children, because this Select then returns
                ' nothing.
                For Each UIDr In dt.Select("ParentID = " & lng004.ToString, "Line")
                    ' ID1 becomes the parent key for this child's own children.
                    intPurchaseCD = UIDr.Item("ID1")

                    '汎用,材料
                    If Not IsDBNull(UIDr.Item("名称")) Then
                        strDname = UIDr.Item("名称")
                    Else
                        strDname = ""
                    End If

                    If Not IsDBNull(UIDr.Item("規格")) Then
                        strBiko = UIDr.Item("規格")
                    Else
                        strBiko = ""
                    End If

                    Call PBar(2, 0, "設計書 読込中 " & strDname & " " & strBiko)

                    '汎用
                    If Not IsDBNull(UIDr.Item("備考")) Then
                        strCol4 = UIDr.Item("備考")
                    Else
                        strCol4 = ""
                    End If

                    If Not IsDBNull(UIDr.Item("数量")) Then
                        Ctp = UIDr.Item("数量")
                    Else
                        Ctp = 0
                    End If

                    If Not IsDBNull(UIDr.Item("算定数量")) Then
                        Cnt = UIDr.Item("算定数量")
                    Else
                        Cnt = 0
                    End If

                    Dim strItemKbn As String
                    If Not IsDBNull(UIDr.Item("区分")) Then
                        strItemKbn = UIDr.Item("区分")
                    Else
                        strItemKbn = " "
                    End If

                    ' Same rule as in K303_GIPut: only J, or C whose 備考 starts with BM, is stored.
                    If strItemKbn = "J" Or (strItemKbn = "C" And Left(strCol4, 2) = "BM") Then
                        bytCharge = 0

                        If Right(strDname, 2) = "運転" Then
                            strDname = Left(strDname, Len(strDname) - 2)
                        End If

                        '仮設機械は資材ﾃﾞｰﾀに頻繁に登録されているため
                        Select Case intKub
                            ' Match columns follow intKub: 3 and 8 compare vch011 and vch012,
                            ' while 9 compares vch010 and vch011, the columns a new row gets for
                            ' that kind.
                            Case 3, 8
                                Key1 = "vch011" : Key2 = "vch012"
                            Case 9
                                Key1 = "vch010" : Key2 = "vch011"
                        End Select

                        If ADOrs.MoveFirst(rs(3)) = True Then
                            Do While rs(3).EOF = False

                                ' On a match with intKub 3, the label is appended to vch010 after
                                ' a space unless vch010 already contains it. For example, vch010
                                ' "P" with label "Q" becomes "P Q", and a later match with "Q"
                                ' leaves it unchanged. Update runs for every match, even when
                                ' nothing changed.
                                If ((strDname = rs(3).Fields(Key1).Value) And _
                                    (strBiko = rs(3).Fields(Key2).Value)) Then

                                    Select Case intKub
                                        Case 3
                                            If InStr(rs(3).Fields("vch010").Value, strB01) = 0 Then
                                                rs(3).Fields("vch010").Value = rs(3).Fields("vch010").Value & " " & strB01
                                            End If

                                        Case 4
                                        Case 5
                                        Case 6
                                        Case 7
                                        Case 8
                                        Case 9
                                    End Select
                                    If ADOrs.Update(rs(3)) <> True Then
                                        Call Log(1, ADOrs.Exception, EventLogEntryType.Warning)
                                        ADOrs.CancelUpdate(rs(3))
                                        Return False
                                    End If

                                    ' -1 marks the item as found, so no new row is added for it.
                                    bytCharge = -1
                                    Exit Do
                                Else
                                    rs(3).MoveNext()
                                End If
                            Loop
                        End If

                        If bytCharge = 0 Then
                            ' New rows get the same defaults and keys as in K303_GIPut, except
                            ' that with intKub 3 vch010 gets the label instead of being cleared.
                            If ADOrs.AddNew(rs(3)) = True Then
                                For Each Field In rs(3).Fields
                                    Select Case Left(Field.Name, 3)
                                        Case "tin", "mon", "sin", "int", "rea"
                                            rs(3).Fields(Field.Name).Value = 0

                                        Case "dat"
                                            rs(3).Fields(Field.Name).Value = Today

                                        Case "ima"
                                        Case "vch", "tex"
                                            rs(3).Fields(Field.Name).Value = ""
                                    End Select
                                Next
                                rs(3).Fields("tin000").Value = intTool + 20
                                rs(3).Fields("int000").Value = lngUID
                                rs(3).Fields("tin001").Value = bytKub
                                rs(3).Fields("int001").Value = lngRec

                                ' Advances the same form counter K303_GIPut reset, so child rows
                                ' continue its numbering.
                                Select Case lngTbl
                                    Case 40
                                        Hyofrm.t_0040_int002_Count = Hyofrm.t_0040_int002_Count + 1
                                        rs(3).Fields("int002").Value = Hyofrm.t_0040_int002_Count

                                    Case 50
                                        Hyofrm.t_0050_int002_Count = Hyofrm.t_0050_int002_Count + 1
                                        rs(3).Fields("int002").Value = Hyofrm.t_0050_int002_Count

                                End Select

                                Select Case intKub
                                    Case 3
                                        Select Case Database_District
                                            Case 86, 89
                                                rs(3).Fields("vch010").Value = strB01
                                                rs(3).Fields("vch011").Value = strDname
                                                rs(3).Fields("vch012").Value = strBiko
                                                rs(3).Fields("vch014").Value = ""

                                            Case 87, 88
                                                rs(3).Fields("vch010").Value = strB01
                                                rs(3).Fields("vch011").Value = strDname
                                                rs(3).Fields("vch012").Value = strBiko
                                                rs(3).Fields("vch013").Value = "台"
                                                rs(3).Fields("vch014").Value = ""
                                        End Select

                                    Case 8
                                        Select Case Database_District
                                            Case 86
                                            Case 87
                                                rs(3).Fields("vch011").Value = strDname
                                                rs(3).Fields("vch012").Value = strBiko
                                            Case 88

                                            Case 89

                                        End Select

                                    Case 9
                                        Select Case Database_District
                                            Case 89, 86, 87

                                            Case 88
                                                rs(3).Fields("vch010").Value = strDname
                                                rs(3).Fields("vch011").Value = strBiko
                                        End Select
                                End Select

                                If ADOrs.Update(rs(3)) <> True Then
                                    Call Log(2, ADOrs.Exception, EventLogEntryType.Warning)
                                    ADOrs.CancelUpdate(rs(3))
                                    Return False
                                End If
                            Else
                                Call Log(3, ADOrs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        End If
                    End If

                    '単価算定
                    If strItemKbn = "B" Or strItemKbn = "C" Then
                        If Cnt = 0 Then
                            wRit = 0
                        Else
                            wRit = dblRit * Ctp / Cnt
                        End If
                    Else
                        wRit = dblRit * Ctp * Cnt
                    End If

                    ' Unlike the top level, B and C children pass on the label this call received,
                    ' not the name of a sibling A row.
                    If strItemKbn = "A" Or strItemKbn = "B" Or strItemKbn = "C" Then
                        If strItemKbn = "A" Then
                            tmpB01 = strDname
                        Else
                            tmpB01 = strB01
                        End If
                        ' intPurchaseCD, wRit and tmpB01 go in by reference, but no level assigns
                        ' to those parameters, so this loop's values are unchanged by the call.
                        If K303_GIUpd(Hyofrm, dt, intKub, intTool, lngUID, bytKub, lngTbl, lngRec, intPurchaseCD, wRit, tmpB01) = True Then

                        Else
                            Return False
                        End If
                    End If

                Next

            Catch ex As Exception
                ' Any exception, including a missing column in dt, ends here as False; the Finally
                ' closes this level's recordset.
                Call Log(4, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ADOrs.Close(rs(3))
            End Try
        Else
            ' A failed open logs the wrapper's exception text and returns False, which aborts the
            ' load in the caller.
            Call Log(5, ADOrs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        Return True
    End Function

End Module
