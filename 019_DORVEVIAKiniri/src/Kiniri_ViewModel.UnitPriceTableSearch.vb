' Helpers for the unit-price table search. They give a code a three-character prefix, and they
' narrow and score lists of KensakuTaisyoMeisai_Model candidates. The list methods change each
' candidate's ポイント, add a note to 予備2 saying how it was chosen, and record the decision in the
' ByRef str候補決定方法. A "条件突合" decision set by 復興歩掛優先判定 makes pdfコード一致チェック leave the list alone.
' 複数マスター対応 splits colon-joined candidates into one entry per code, and all its results end up
' between 4000 and 4800 points if they started at zero or above.
Option Strict Off
Imports DORVEVIA.Kiniri.Kiniri_ViewModel
Imports DalvoNor
Imports DalvoNor.Model
Imports DalvoNor.ViewModel
Imports FenleTra
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Linq
Imports System.Windows
Imports System.Windows.Media.TextFormatting
Imports FenleTra.Common.SkLog

Partial Public Class Kiniri_ViewModel
    Implements IDisposable
#Region "プロパティー"
#End Region
#Region "初期設定"
#End Region

#Region "単価表 検索関連処理"
#Region "コードからプレフィックス付与"
    ''' <summary>
    ''' Returns strCode with a prefix of three characters in front, built from the trimmed strA006
    ''' or from the code's own first character. When the code already starts with a known prefix, it
    ''' is returned unchanged or handled by the fourth-character rule in the Else branch.
    ''' </summary>
    Function コード_先頭3バイト付加(strA006 As String, strCode As String) As String
        コード_先頭3バイト付加 = strCode
        ' A code of two characters or fewer is returned exactly as given.
        If strCode.Length > 2 Then
            strA006 = strA006.Trim
            ' The first three characters are looked up as a substring of the six bracketed
            ' prefixes built from strA006. With strA006 "K", the prefixes are "KZK", "KZN", "KZ ",
            ' "K0K", "K0N" and "K0 ".
            If Not ("[" & strA006 & "ZK] [" & strA006 & "ZN] [" & strA006 & "Z ] [" & strA006 & "0K] [" & strA006 & "0N] [" & strA006 & "0 ] ").Contains(strCode.Substring(0, 3)) Then
                ' VB evaluates And before Or, so this reads "first character is not H, D or B, or
                ' the first two characters equal strA006 plus 9". With strA006 "K", "12345"
                ' becomes "KZ 12345", "K9123" becomes "KZ K9123", and "H1234" becomes "H0 H1234".
                If strCode.Substring(0, 1) <> "H" And strCode.Substring(0, 1) <> "D" And strCode.Substring(0, 1) <> "B" Or strCode.Substring(0, 2) = strA006 & "9" Then
                    コード_先頭3バイト付加 = strA006 & "Z " & コード_先頭3バイト付加
                Else
                    コード_先頭3バイト付加 = strCode.Substring(0, 1) & "0 " & strCode
                End If
            Else
                ' When the first and fourth characters differ, the first two characters and a
                ' space go in front of the whole code. A three-character code has no fourth
                ' character, so "KZK" becomes "KZ KZK".
                If strCode.Substring(0, 1) <> Mid(strCode, 4, 1) Then
                    コード_先頭3バイト付加 = strCode.Substring(0, 2) & " " & strCode
                End If

            End If
        End If
    End Function
#End Region
#End Region

#Region "単価表検索"
#Region "復興歩掛優先判定"

    ''' <summary>
    ''' 復興歩掛優先判定
    ''' </summary>
    ''' <param name="strMode"></param>
    ''' <param name="str候補決定方法"></param>
    ''' <param name="lstTankahyoItiran_Hyoji"></param>
    ''' <returns></returns>
    Private Function 復興歩掛優先判定(strMode As String, ByRef str候補決定方法 As String, lstTankahyoItiran_Hyoji As List(Of KensakuTaisyoMeisai_Model), dicパラメータセンタ設定 As Dictionary(Of String, Object)) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
        Dim strFukkouHobokyouFlag As String
        Try
            ' The flag comes from the centre parameter settings and is blank when the key is
            ' missing. Only the exact text "有効にする" counts as enabled below.
            strFukkouHobokyouFlag = skDic.valueGet2(dicパラメータセンタ設定, "施工パッケージ設定[,]被災地補正に対応する機能使用フラグ", "")
            ' If A011 in _dic設定 contains "復興", the flag is enabled whatever the parameter says.
            If _dic設定("A011").contains("復興") = True Then
                strFukkouHobokyouFlag = "有効にする"
            End If
            ' The special case applies only when there are exactly two candidates.
            If lstTankahyoItiran_Hyoji.Count = 2 Then
                If lstTankahyoItiran_Hyoji(0).A001.Length > 4 AndAlso lstTankahyoItiran_Hyoji(1).A001.Length > 4 Then
                    ' Both codes are longer than four characters, so Substring(5) cannot fail. Two
                    ' codes of exactly five characters both give "", so they always count as equal
                    ' here.
                    If lstTankahyoItiran_Hyoji(0).A001.Substring(5) = lstTankahyoItiran_Hyoji(1).A001.Substring(5) Then
                        '6文字目以降が同じ
                        Dim lstList2 As New List(Of KensakuTaisyoMeisai_Model)
                        Dim str条件突合コード As String = ""
                        For Each aaa In lstTankahyoItiran_Hyoji
                            ' Only the two named modes add entries. With any other strMode,
                            ' lstList2 stays empty and the method returns an empty list marked
                            ' "条件突合".
                            If strMode = "自動積み上げ" Then
                                If strFukkouHobokyouFlag = "有効にする" Then
                                    ' In 自動積み上げ mode, only one kind is kept: codes with "H" as the
                                    ' fourth character when the flag is enabled, and all other
                                    ' codes when it is not.
                                    If aaa.A001.Substring(3, 1) = "H" Then
                                        lstList2.Add(aaa)
                                    End If
                                Else
                                    If aaa.A001.Substring(3, 1) <> "H" Then
                                        lstList2.Add(aaa)
                                    End If
                                End If
                            ElseIf strMode = "設計書自動読込" Then
                                ' In 設計書自動読込 mode, both candidates are kept, and the preferred
                                ' kind gets one extra point so it ranks first.
                                If strFukkouHobokyouFlag = "有効にする" Then
                                    If aaa.A001.Substring(3, 1) = "H" Then
                                        aaa.ポイント += 1
                                        lstList2.Add(aaa)
                                    Else
                                        lstList2.Add(aaa)
                                    End If
                                Else
                                    If aaa.A001.Substring(3, 1) <> "H" Then
                                        aaa.ポイント += 1
                                        lstList2.Add(aaa)
                                    Else
                                        lstList2.Add(aaa)
                                    End If
                                End If
                            End If
                        Next
                        lstTankahyoItiran_Hyoji = lstList2
                        ' Setting this ByRef value to "条件突合" tells the caller the choice is
                        ' settled, and pdfコード一致チェック then skips its own match.
                        str候補決定方法 = "条件突合"
                        For Each aaa In lstTankahyoItiran_Hyoji
                            If Not String.IsNullOrWhiteSpace(str条件突合コード) Then
                                str条件突合コード &= ":"
                            End If
                            ' The code string is rewritten into _dic設定 on each pass, so the stored
                            ' value ends up listing every kept code. For example, "ABCH1234" and
                            ' "ABCD1234" give "ABCH1234:ABCD1234".
                            str条件突合コード &= aaa.A001
                            skDic.ValueSet(_dic設定, "条件突合コード", str条件突合コード.Trim)
                            ' A space keeps this note apart from any text already in 予備2.
                            If Not String.IsNullOrWhiteSpace(aaa.予備2) Then
                                aaa.予備2 &= " "
                            End If
                            aaa.予備2 &= "プログラムによる判定"
                        Next
                        Return lstTankahyoItiran_Hyoji
                    End If
                End If
            End If
            ' Outside the two-candidate case, 設計書自動読込 keeps every candidate but adds 100 points to
            ' the preferred kind. This is a much stronger push than the single point used above.
            If strMode = "設計書自動読込" Then
                '条件突合 解除
                Dim lstList2 As New List(Of KensakuTaisyoMeisai_Model)
                For Each aaa In lstTankahyoItiran_Hyoji
                    If strFukkouHobokyouFlag = "有効にする" Then
                        If aaa.A001.Substring(3, 1) = "H" Then
                            aaa.ポイント += 100
                            lstList2.Add(aaa)
                        Else
                            lstList2.Add(aaa)
                        End If
                    Else
                        If aaa.A001.Substring(3, 1) <> "H" Then
                            aaa.ポイント += 100
                            lstList2.Add(aaa)
                        Else
                            lstList2.Add(aaa)
                        End If
                    End If
                Next
                lstTankahyoItiran_Hyoji = lstList2
            End If

            Return lstTankahyoItiran_Hyoji
        Catch ex As Exception
            ' Any exception gives an empty list, for example when an A001 shorter than four
            ' characters reaches Substring(3, 1). str候補決定方法 keeps whatever value it had been given
            ' by then.
            Return New List(Of KensakuTaisyoMeisai_Model)
        End Try
    End Function
#End Region

#Region "複数マスターに対応"
    ''' <summary>
    ''' Rebuilds lstTankahyoItiran_Hyoji from lstTankahyoItiran_Hyoji_w. Each candidate whose A001
    ''' holds several codes joined by ":" becomes one candidate per code. Returns True on success.
    ''' </summary>
    Private Function 複数マスター対応(ByRef lstTankahyoItiran_Hyoji As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model), ByRef lstTankahyoItiran_Hyoji_w As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)) As Boolean
        Try
            ' The target is emptied first, so the result is built only from the _w list.
            lstTankahyoItiran_Hyoji.Clear()
            For Each a In lstTankahyoItiran_Hyoji_w
                Dim str As String = a.A001
                If Split(str, ":").Count > 1 Then
                    'A001 単価コード
                    Dim i As Integer = -1
                    For Each aSplit In Split(str, ":")
                        i += 1
                        Dim mc_w As New KensakuTaisyoMeisai_Model
                        mc_w.A001 = aSplit
                        'K000 データセットID
                        If Split(a.ユーザーID, ":").Count > i Then
                            mc_w.ユーザーID = Split(a.ユーザーID, ":")(i)
                        Else
                            mc_w.ユーザーID = a.ユーザーID
                        End If
                        'L000　A027:A028:A029（マスタIDのカンマ区切り記録）L000
                        If Split(a.L000, ":").Count > i Then
                            mc_w.L000 = Split(a.L000, ":")(i)
                        Else
                            mc_w.L000 = a.L000
                        End If
                        'L001　A027:A028:A029（マスタ名称のカンマ区切り記録）L001
                        If Split(a.L001, ":").Count > i Then
                            mc_w.L001 = Split(a.L001, ":")(i)
                        Else
                            mc_w.L001 = a.L001
                        End If
                        'L002　1:7:5（ポイント相対評価のカンマ区切り記録
                        If Split(a.L002, ":").Count > i Then
                            mc_w.L002 = Split(a.L002, ":")(i)
                        Else
                            mc_w.L002 = a.L002
                        End If
                        ' All other fields are taken from the joined candidate without change.
                        mc_w.A006 = a.A006
                        mc_w.A007 = a.A007
                        mc_w.A008 = a.A008
                        mc_w.A010 = a.A010
                        mc_w.D000 = a.D000
                        mc_w.D001 = a.D001
                        mc_w.DicItiran = a.DicItiran
                        mc_w.I020 = a.I020
                        mc_w.L003 = a.L003
                        mc_w.M900 = a.M900
                        mc_w.pdfコード = a.pdfコード
                        mc_w.PDFファイル名 = a.PDFファイル名
                        mc_w.pdf規格 = a.pdf規格
                        mc_w.pdf条件 = a.pdf条件
                        mc_w.pdf単位 = a.pdf単位
                        mc_w.pdf名称 = a.pdf名称
                        mc_w.pdf明細一覧 = a.pdf明細一覧
                        mc_w.キーワード_経費明細_最低制限価格_調整変数 = a.キーワード_経費明細_最低制限価格_調整変数
                        mc_w.システムコード = a.システムコード
                        mc_w.ページ番号 = a.ページ番号
                        mc_w.ポイント = a.ポイント
                        mc_w.階層名 = a.階層名
                        mc_w.規格 = a.規格
                        mc_w.規格_org = a.規格_org
                        mc_w.規格計算式 = a.規格計算式
                        mc_w.区分 = a.区分
                        mc_w.工事名 = a.工事名
                        mc_w.工種 = a.工種
                        mc_w.施工場所 = a.施工場所
                        mc_w.条件 = a.条件
                        mc_w.数量 = a.数量
                        mc_w.数量計算式 = a.数量計算式
                        mc_w.単位 = a.単位
                        mc_w.単位_org = a.単位_org
                        mc_w.単位計算式 = a.単位計算式
                        mc_w.単価 = a.単価
                        mc_w.単価計算式 = a.単価計算式
                        mc_w.単価世代 = a.単価世代
                        mc_w.発注者 = a.発注者
                        mc_w.発注者コード = a.発注者コード
                        mc_w.備考 = a.備考
                        mc_w.表題数量 = a.表題数量
                        mc_w.歩掛年度 = a.歩掛年度
                        mc_w.名称 = a.名称
                        mc_w.名称_org = a.名称_org
                        mc_w.名称計算式 = a.名称計算式
                        mc_w.予備2 = a.予備2
                        ' Expanded entries get 4000 points, capped at 4800. A candidate at 500
                        ' goes to 4500, and one at 900 stops at 4800.
                        mc_w.ポイント += 4000
                        If mc_w.ポイント > 4800 Then
                            mc_w.ポイント = 4800
                        End If

                        lstTankahyoItiran_Hyoji.Add(mc_w)
                    Next
                Else
                    ' A single-code candidate is added as the same object, with the same
                    ' 4000-point boost and 4800 cap.
                    a.ポイント += 4000
                    If a.ポイント > 4800 Then
                        a.ポイント = 4800
                    End If
                    lstTankahyoItiran_Hyoji.Add(a)
                End If

            Next
            Return True
        Catch ex As Exception
            ' On failure the error goes to the event log and the file log and is shown to the
            ' user. The target list may then hold only some of the entries.
            Me.myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function
#End Region
#Region "pdfコード一致"
    ''' <summary>
    '''  pdfコード一致
    ''' </summary>
    ''' <param name="strMode"></param>
    ''' <param name="str候補決定方法"></param>
    ''' <param name="lstTankahyoItiran_Hyoji"></param>
    ''' <returns></returns>
    Private Function pdfコード一致チェック(strMode As String, ByRef str候補決定方法 As String, strPdfコード As String, ByRef lstTankahyoItiran_Hyoji As List(Of KensakuTaisyoMeisai_Model)) As List(Of DalvoNor.Model.KensakuTaisyoMeisai_Model)
        Try
            ' Runs only when no 条件突合 decision was made before, only in 設計書自動読込 mode, and only with
            ' a non-blank PDF code.
            If str候補決定方法 <> "条件突合" Then
                If strMode = "設計書自動読込" Then
                    If Not String.IsNullOrWhiteSpace(strPdfコード) Then
                        Dim lstList2 As New List(Of KensakuTaisyoMeisai_Model)
                        For Each aaa In lstTankahyoItiran_Hyoji
                            If aaa.ユーザーID IsNot Nothing Then
                                ' This is a substring match on ユーザーID, and the search stops at the
                                ' first match, so list order decides which candidate wins.
                                If aaa.ユーザーID.Contains(strPdfコード) Then
                                    lstList2.Add(aaa)
                                    Exit For
                                End If
                            End If
                        Next
                        ' Because of Exit For, the count is 0 or 1. With no match, the list and
                        ' str候補決定方法 are left unchanged.
                        If lstList2.Count = 1 Then
                            ' The list is ByRef, so the caller's own variable is replaced by the
                            ' one matched candidate.
                            lstTankahyoItiran_Hyoji = lstList2
                            str候補決定方法 = "コード一致"
                            If Not String.IsNullOrWhiteSpace(lstTankahyoItiran_Hyoji(0).予備2) Then
                                lstTankahyoItiran_Hyoji(0).予備2 &= " "
                            End If
                            lstTankahyoItiran_Hyoji(0).予備2 &= "コード一致による判定"
                        End If
                    End If
                End If
            End If
            Return lstTankahyoItiran_Hyoji
        Catch ex As Exception
            Me.myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            MessageBox.Show(ex.Message)
            ' After logging and showing the error, the list is returned as it stood when the
            ' exception happened.
            Return lstTankahyoItiran_Hyoji
        End Try
    End Function
#End Region
#End Region

End Class
