' Reads and updates a control record in table t_0101 for one tool and user, and runs a full
' aggregation pass over it. F100SyuFlg gets or sets the sin010 flag on the first matching row.
' F100Syu reads the sin020 decision flag, then for each of three groups runs the sub-calculations,
' stores the counter r into tex010 and applies conversion rates. After that it runs combined
' totals, an optional schedule step and the critical-path step, then sets sin010 through
' F100SyuFlg. Progress goes to PBar and the Q000F status box throughout, and each database failure
' is logged and returns False.
Option Strict Off
Option Explicit On

Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Partial Module F100B

    ''' <summary>
    ''' intMod 0 copies sin010 of the first row (lowest tin001) into intFlg, and intMod 1 writes
    ''' intFlg into that row. Any other intMod, or an empty result, leaves everything unchanged and
    ''' still returns True.
    ''' </summary>
    Function F100SyuFlg(ByRef frm As Object, ByRef intMod As Short, ByRef intFlg As Short) As Boolean
        ''******************************************************************************
        ''*  処理概要   :  Ｆ１００設計Ｆ１００工事全集計処理（フラグ）
        ''*  返り値     :  0:False OR 1:True
        ''*                                          2005/02/01
        ''******************************************************************************

        Dim db As New ADODB_Processing.Recordset

        ' False is set first so that every Exit Function below reports failure.
        F100SyuFlg = False

        Dim intTool As Short
        Dim lngUID As Integer
        Dim rs(0) As ADODB.Recordset
        Dim sql As String

        intTool = frm.intTool
        lngUID = frm.lngUID

        ' レコードを取得する
        sql = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND int001 = -1 ORDER BY tin001"
        ' Because + binds tighter than &, intTool + 20 is added as a number before concatenation,
        ' so intTool 3 selects tin000 = 23.
        If db.Open(My.Settings.ADODB_ConnectionClass, rs(0), sql, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
            Try

                ' No loop follows, so only the current first row is read or written.
                If rs(0).BOF = False And rs(0).EOF = False Then

                    '---> '03/02/14 ADD
                    Select Case intMod
                        Case 0  ' Get
                            intFlg = rs(0).Fields("sin010").Value
                        Case 1  ' Put
                            rs(0).Fields("sin010").Value = intFlg

                            ' The pending edit is cancelled before returning so that the Finally
                            ' block closes a recordset that is no longer in edit mode.
                            If db.Update(rs(0)) = False Then
                                Call Log(1, db.Exception, EventLogEntryType.Warning)
                                Call db.CancelUpdate(rs(0))
                                Exit Function
                            End If
                    End Select
                    '<--- '03/02/14 ADD

                End If

            Catch ex As Exception
                Call Log(2, ex.Message, EventLogEntryType.Error)
                Exit Function
            Finally
                ' The Finally block runs on every exit from the Try block, including the Exit
                ' Function statements, so the recordset is always closed.
                Call db.Close(rs(0))
            End Try
        Else
            Call Log(3, db.Exception, EventLogEntryType.Warning)
            Exit Function
        End If

        F100SyuFlg = True

    End Function

    ''' <summary>
    ''' Returns True only after every database step succeeded. Results of the called sub-procedures
    ''' are not checked.
    ''' </summary>
    Function F100Syu(ByRef Q000F As Q000F, ByRef frm As Object) As Boolean
        '******************************************************************************
        '*  処理概要   :  Ｆ１００設計Ｆ１００工事全集計処理
        '*  返り値     :  0:False OR 1:True
        '*                                          '02/04/28 17:27
        '******************************************************************************

        Dim db As New ADODB_Processing.Recordset

        Dim f As Byte               '同種同区内
        Dim objMsg As String        '表示メッセージ
        Dim pflg(2) As Short
        Dim strSQL As String        'ＳＱＬ格納
        Dim EventLogTerm As Integer

        Dim intTool As Short
        Dim lngUID As Integer
        Dim r As Integer

        Dim rs(0) As ADODB.Recordset

        Dim Kk_flg As Short

        Dim sp As Decimal           '2002.08.20

        F100Syu = False

        intTool = frm.intTool
        lngUID = frm.lngUID

        '全集計計算項目
        pflg(0) = My.Settings.F100F_Shincyoku_Calc_1
        pflg(1) = My.Settings.F100F_Shincyoku_Calc_2
        pflg(2) = My.Settings.F100F_Shincyoku_Calc_3

        ' E000F and P100F use a fixed label, while other forms take the label from button 8 of
        ' their frmE900.
        Select Case frm.Name
            Case "E000F", "P100F"
                objMsg = "計算集計"  '2004 split E,P BEGIN
            Case Else
                objMsg = frm.frmE900.Command_Renamed(8).Text
        End Select
        Call PBar(-1, 16, objMsg & " 実行中") '2004 split E,P END

        Call PBar(4, 0, "")   '---------11 extra

        Q000F.VSE(0).Tag = objMsg & " 実行中"
        Q000F.VSE(0).Text = Q000F.VSE(0).Tag


        '決定(F)の状態をもらってくる
        ' レコードを取得する
        strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = 0 AND int001 = -1"
        ' Only the tin001 = 0 row is read, with a forward-only read-only cursor. If no row
        ' matches, Kk_flg stays 0 for F100SyuKan and F100RitKei.
        If db.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
            Try

                If rs(0).BOF = False And rs(0).EOF = False Then

                    Kk_flg = rs(0).Fields("sin020").Value

                End If

            Catch ex As Exception
                Call Log(1, ex.Message, EventLogEntryType.Error)
                Exit Function
            Finally
                Call db.Close(rs(0))
            End Try
        Else
            Call Log(2, db.Exception, EventLogEntryType.Warning)
            Exit Function
        End If


        '積み残し(F)があればレコード追加
        Call F100RitClr(frm, intTool, lngUID)

        Call PBar(4, 0, "")   '---------11 extra

        '集計処理
        For f = 0 To 2  'V2.8 新棟対応
            '***最終値決定
            sp = 0
            ' sp and r are reset for each group. EventLogTerm keeps r minus one as r stands after
            ' the first F100SyuSub call, and is passed later to F100SyuKan.
            r = 10000
            '00/07/13 可変長入力の計算処理の数が大幅に増えたため・・・
            '仮受け計算
            Call F100SyuSub(frm, intTool, f, lngUID, 10, 10, r, sp, 0, False)
            EventLogTerm = r - 1

            Call PBar(4, 0, "")   '---------11 extra


            '純工事費計算
            Call F100SyuSub(frm, intTool, f, lngUID, 20, 20, r, 0, 0, False)

            Call PBar(4, 0, "")   '---------11 extra

            '2001.02.09取り出し（条件は機能別，比率）
            strSQL = SQL_SELECT_FROM("t_0101") & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lngUID & " AND tin001 = " & f & " AND int001 = -1"
            ' The group's own row (tin001 = f) is reopened with an updatable cursor to store r
            ' after the 20-step calculation.
            If db.Open(My.Settings.ADODB_ConnectionClass, rs(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                Try

                    If rs(0).BOF = False And rs(0).EOF = False Then
                        ' r is stored as text. For example, r = 10250 is written as "10250".
                        rs(0).Fields("tex010").Value = CStr(r)

                        If db.Update(rs(0)) = False Then
                            Call Log(3, db.Exception, EventLogEntryType.Warning)
                            Call db.CancelUpdate(rs(0))
                            Exit Function
                        End If

                    End If

                Catch ex As Exception
                    Call Log(4, ex.Message, EventLogEntryType.Error)
                    Exit Function
                Finally
                    Call db.Close(rs(0))
                End Try
            Else
                Call Log(5, db.Exception, EventLogEntryType.Warning)
                Exit Function
            End If


            '総工事費計算
            Call F100SyuSub(frm, intTool, f, lngUID, 30, 30, r, 0, 0, False)
            Call PBar(4, 0, "")   '---------11 extra


            Call PBar(2, 0, objMsg & " 換算率 実行中 ")   '---------11 extra
            Q000F.VSE(0).Tag = (objMsg & " 換算率 実行中 ")
            Q000F.VSE(0).Text = Q000F.VSE(0).Tag
            '2002.08.20
            Call F100SyuKan(frm, intTool, f, lngUID, sp, Kk_flg, EventLogTerm)
            Call PBar(4, 0, "")   '---------11 extra

            ' The stop setting is checked after each group. Exit For skips the remaining groups,
            ' but the combined totals and critical-path steps below still run.
            If My.Settings.Q000F_CyuShi Then
                '積算中止
                Exit For
            End If

        Next

        Call PBar(2, 0, objMsg & " 換算率 実行中 ") '---------11 extra
        Q000F.VSE(0).Tag = (objMsg & " 換算率 実行中 ")
        Q000F.VSE(0).Text = Q000F.VSE(0).Tag
        '***複数集計・総合計算
        Call F100RitKei(frm, intTool, lngUID, Kk_flg, pflg)
        Call PBar(4, 0, "")   '---------11 extra

        ' Only district 88 runs the overall schedule step.
        Select Case GlobB.Database_District
            Case 88
                Call PBar(2, 0, objMsg & " 総合工程 実行中 ")   '---------11 extra
                Q000F.VSE(0).Tag = (objMsg & " 総合工程 実行中 ")
                Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                '---< '12/04/03 CHG >----------------------------------
                Call F100SyuSou(frm, intTool, lngUID)
                '<---------------------------------------------------------------
        End Select
        Call PBar(4, 0, "")   '---------11 extra

        Call PBar(1, 0, "")   '---------11 extra

        Q000F.VSE(0).Tag = (objMsg & " ｸﾘﾃｨｶﾙﾊﾟｽ 算出中")
        Q000F.VSE(0).Text = Q000F.VSE(0).Tag

        Call F100Day(frm) 'クリティカルパス集計

        ' Writes -1 into sin010 through Put mode. Its Boolean result is ignored, so a failure
        ' there still lets F100Syu return True.
        Call F100SyuFlg(frm, 1, -1)

        ' For E000F nothing more is done. For other forms, the dialog is closed with OK and
        ' Change_End is called only when the stop setting is off.
        If frm.Name = "E000F" Then
            '01/01/10 追加
        ElseIf Not My.Settings.Q000F_CyuShi Then
            '見積中止でない時のみ

            '----> '14/03/12 Add --------------------------
            Q000F.DialogResult = System.Windows.Forms.DialogResult.OK
            frm.intChange = True
            Change_End(frm, frm.intTool, frm.lngUID, 0)
            '<---- '14/03/12 Add --------------------------
        End If


        F100Syu = True
    End Function

End Module
