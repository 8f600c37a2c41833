' Turns the photo rows of a DataSet_FJ into delimited text records, one per photo and one per
' attached reference figure, each carrying a slash-separated node path and a list of key=value
' parameters. dt_FX_toStr picks the top photo rows and drives the shared progress form fxFrmPrg.
' For each photo, Photo_FX_dtAnalysis reads the child rows: Photo_FX_dt turns data rows into
' parameters, and Photo_FX_dtFuka builds one string per attachment. Records are joined with a
' "[改行]" vbCr "[改行]" separator and split back into an array at the end. A running record counter,
' passed ByRef through every call, numbers the records in order.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars
Imports FenleTra.Common
Imports FenleTra.Common.ObraNex
Imports FenleTra.Common.SkRegex
Imports FenleTra.Common.SkRecordset
Imports System.Linq
Imports System.Data
Imports System.Windows.Forms

Partial Public Class skTreeviewClaClass

#Region " dt_FX_toStr "
    ''' <summary>
    ''' Roots are rows of Table_Photo with kubun 1, taken in ID1 order. The result is the progress
    ''' form's DialogResult, which is set to Abort when a photo has no child rows.
    ''' </summary>
    Public Function dt_FX_toStr(ByVal ds As DataSet_FJ, ByRef strDic() As String) As System.Windows.Forms.DialogResult
        Dim strSSave As String = ""
        Dim intRecCnt As Integer
        ' Root of every node path. Photo_FX_dtAnalysis appends the five classification values to
        ' it.
        Dim strNodePath As String = "写真/写真"
        Dim dtWork As DataTable = ds.Table_Photo
        ' The query is a deferred LINQ query, so each read of query.Count runs the filter again
        ' over dtWork.
        Dim query As EnumerableRowCollection(Of DataRow) = From row In dtWork Where row("kubun") = 1 Order By row("ID1")

        ''プログレスバーの描画
        fxFrmPrg.ProgressMax = query.Count
        fxFrmPrg.ProgressMin = 0
        fxFrmPrg.MainMsg = "写真情報を読み込んでいます"
        fxFrmPrg.Visible = True
        fxFrmPrg.TopMost = True

        Dim intIdx As Integer = 0

        For Each dr As DataRow In query
            intIdx += 1
            If fxFrmPrg.IsAborting Then
                Exit For
            End If
            ' Progress refreshes only on every tenth row. For example, row 30 of 120 gives
            ' Int(30/120*100) = 25, shown as "25%". DoEvents lets the form repaint and notice an
            ' abort request.
            If intIdx Mod 10 = 0 Then
                fxFrmPrg.ProgressValue = intIdx
                fxFrmPrg.SubMsg = CStr(dr(5))
                fxFrmPrg.ProgressMsg = CStr(Int(intIdx / query.Count * 100)) & "%"
                Application.DoEvents()
            End If
            Dim strSaveWork As String = ""
            ' intRecCnt starts at the Integer default of 0 and is never reset, so the first record
            ' is numbered 0 and numbering runs on across all photos.
            If Photo_FX_dtAnalysis(dtWork, strSaveWork, dr, intRecCnt, strNodePath) = Windows.Forms.DialogResult.Abort Then
                fxFrmPrg.DialogResult = Windows.Forms.DialogResult.Abort
                Exit For
            End If
            ' Uses the same separator as the Split below. The first record is not preceded by a
            ' separator.
            If strSSave.Length = 0 Then
                strSSave = strSaveWork
            Else
                strSSave &= "[改行]" & vbCr & "[改行]" & strSaveWork
            End If
            fxFrmPrg.PerformStep()
        Next

        ' A photo's attachment records are joined with the same separator, so the Split turns each
        ' of them into its own array element. With no rows at all, splitting the empty string
        ' gives a one-element array.
        Dim strSaveAry() As String = Split(strSSave, "[改行]" & vbCr & "[改行]")


        '終了フォーム表示
        If fxFrmPrg.DialogResult = DialogResult.Abort Then
            fxFrmPrg.MainMsg = "処理を中断しました。"
        Else
            fxFrmPrg.SubMsg = "処理を完了しました。"
            fxFrmPrg.ProgressMsg = "100%"
        End If
        Application.DoEvents()
        ' The short pause keeps the final message visible before the form closes.
        System.Threading.Thread.Sleep(100)
        fxFrmPrg.Close()
        fxFrmPrg.Dispose()

        ' strDic is assigned even after an abort and then holds only the records built before the
        ' stop.
        strDic = strSaveAry
        Return fxFrmPrg.DialogResult
    End Function
    ''' <summary>
    ''' Procedure:  Zumen_FX_dt_Meisai_Analysis(
    '''                         ByVal dtOrg As DataTable, 
    '''                         ByRef strElements As String, 
    '''                         ByRef dt As DataTable, 
    '''                         ByRef intRecCnt As Integer,
    '''                         ByVal strNodePath As String)
    ''' Description： 図面情報書き出し
    ''' </summary>
    ''' <param name="dtOrg"></param>
    ''' <param name="strElements"></param>
    ''' <param name="intRecCnt"></param>
    ''' <remarks></remarks>
    Private Sub Zumen_FX_dt_Meisai_Analysis(ByVal dtOrg As DataTable, _
                                       ByRef strElements As String, _
                                       ByRef dt As DataTable, _
                                       ByRef intRecCnt As Integer,
                                       ByVal strNodePath As String)
        Dim i As Integer
        ' kubun 0 rows are categories. Their children come from dtOrg by 親 = ID1, and the method
        ' recurses on them with Meisyo added to the path, so the path follows the nesting. kubun 1
        ' rows are elements, each handed to Zumen_FX_dtAnalysis. intRecCnt is shared by every
        ' level of the recursion.
        For i = 0 To dt.Rows.Count - 1
            Dim ID1 As Integer = dt.Rows(i).Item("ID1")
            With dt.Rows(i)
                Select Case .Item("kubun")
                    Case 0 '中分類
                        Dim dtQ As EnumerableRowCollection(Of DataRow) = From row4 In dtOrg Where row4("親") = ID1 Order By row4("ID1")
                        ' CopyToDataTable throws on an empty source, so the copy and recursion run
                        ' only when children exist.
                        If dtQ.Count > 0 Then
                            Dim dtZumen As DataTable = dtQ.CopyToDataTable
                            Zumen_FX_dt_Meisai_Analysis(dtOrg, strElements, dtZumen, intRecCnt, _
                                                    strNodePath & "/" & .Item("Meisyo"))
                        End If
                    Case 1 '要素
                        Dim strSave As String = ""
                        Zumen_FX_dtAnalysis(dtOrg, strSave, dt.Rows(i), intRecCnt, strNodePath)
                        If strElements.Length = 0 Then
                            strElements = strSave
                        Else
                            strElements &= "[改行]" & vbCr & "[改行]" & strSave
                        End If
                    Case 2
                        Stop
                    Case 3
                        Stop
                    Case Else
                        Stop
                End Select
            End With
        Next
    End Sub
    ''' <summary>
    ''' Photo_FX_dtAnalysis関数:Treeviewに変換
    ''' </summary>
    ''' <param name="dt">ノードをサーチするデータテーブル</param>
    ''' <param name="strElement">保存文字列</param>
    ''' <param name="dtProw">対象データロウ</param>
    ''' <param name="intRecCnt">レコード目</param>
    ''' <param name="strNodePath">保存文字列</param>
    ''' <remarks></remarks>
    Protected Function Photo_FX_dtAnalysis(ByVal dt As DataTable,
                                           ByRef strElement As String,
                                           ByVal dtProw As DataRow,
                                           ByRef intRecCnt As Integer,
                                           ByVal strNodePath As String) As System.Windows.Forms.DialogResult
        Dim ID1 As Integer = dtProw("ID1")
        ' The five names are compared with dataName in Photo_FX_dt. A match stores DataValue at
        ' the same index of strBunruiAtai.
        Dim strBunrui As String() = _
            New String() {"写真-大分類", "写真区分", "工種", "種別", "細別"}
        Dim strBunruiAtai As String() = New String() {"", "", "", "", ""}
        ' strFuka keeps one empty spare slot at its end. For example, two attachments give length
        ' 3 with slots 0 and 1 filled, which is why the attachment loop below ends at Count - 2.
        Dim strFuka(0) As String
        Dim strFilePath As String = ""
        Dim strFileName As String = ""
        Dim strFileName_Cal As String = ""

        FX_FilePathBunkatu(dtProw, strFilePath, strFileName, strFileName_Cal)
        Dim query As EnumerableRowCollection(Of DataRow) = From row In dt Where row("親") = ID1 Order By row("ID1")

        ' A photo without child rows aborts, and this also stops the loop in dt_FX_toStr.
        If query.Count = 0 Then
            MessageBox.Show("要素が見つかりません。" & vbCrLf &
                            "指定したデータに要素が1つもないかまたは、データが破損している可能性があります。" & vbCrLf &
                            "処理を中止します。")
            Return DialogResult.Abort
        End If

        m_time(6, 0) = Date.Now
        For Each row As DataRow In query
            Select Case row("kubun")
                Case 2 'データ本体
                    '■データセット生成の負荷を図る
                    m_time(1, 0) = Date.Now
                    Photo_FX_dt(row, strElement, intRecCnt, _
                                strBunrui, strBunruiAtai)
                    m_time(1, 1) = Date.Now
                    m_timeSpan(1) += (m_time(1, 1) - m_time(1, 0)).TotalMilliseconds
                Case 3 '付加
                    Dim strFu As String = ""
                    Photo_FX_dtFuka(row, strFu, dt)
                    ' Fills the spare slot and then grows the array by one, so a spare slot
                    ' remains after each attachment.
                    strFuka(strFuka.Count - 1) = strFu
                    ReDim Preserve strFuka(strFuka.Count)
                Case 4
                    MessageBox.Show("読込データセット不正 ID1=" & row("ID1") & row("kubun"))
                Case Else
                    MessageBox.Show("読込データセット不正 ID1=" & row("ID1"))
            End Select
        Next

        For i As Integer = 0 To strBunruiAtai.Count - 1
            obraNex.XmlKinshiMojiChikan(strBunruiAtai(i))
        Next
        ' An empty classification level takes the value of the level above it. For example, the
        ' values {"A","B","","",""} give the path "写真/写真/A/B/B/B/B".
        strNodePath &= "/" & strBunruiAtai(0)
        For i As Integer = 1 To strBunruiAtai.Count - 1
            If strBunruiAtai(i) = "" Then
                strBunruiAtai(i) = strBunruiAtai(i - 1)
            End If
            strNodePath &= "/" & strBunruiAtai(i)
        Next


        Dim dicZumen As New Dictionary(Of String, String)
        dicZumen.Add("FileName_Cal", strFileName_Cal)
        ' When no data row has added text, strElement stays empty and nothing is trimmed.
        If strElement.Length > 0 AndAlso strElement.Substring(Len(strElement) - 1, 1) = ";" Then
            strElement = strElement.Substring(0, Len(strElement) - 1)
        End If
        ' The trailing ";" is removed before dalviLin.PrmSet, and exactly one ";" is added back
        ' after it.
        strElement = dalviLin.PrmSet(strElement, dicZumen) & ";"

        ' The whole right side, including every PrmGet, reads the old strElement before it is
        ' replaced. The layout is
        ' "count,FileName_Cal(FileNameJ_Cal):FileName_Cal(PhotoTitle):path:" followed by the
        ' parameters and the fixed file, ID and check entries.
        strElement = intRecCnt & "," _
                            & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" _
                            & skTreeviewClass.PrmGet(strElement, "FileNameJ_Cal") & "):" _
                            & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" _
                            & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & "):" _
                            & strNodePath & ":" _
                            & strElement & "filepath=" & strFileName & ";" _
                            & "fileDrive=" & strFilePath & ";" _
                            & "ID=" & CStr(intRecCnt) & ";" _
                            & "check=" & "false" & ";" _
                            & "OrgFileName=" & strFileName_Cal & ";" _
                            & "データ区分=FI写真"


        ' The photo keeps the incoming number and its attachments take the next ones. For example,
        ' entering at 5 with two attachments numbers them 6 and 7 and leaves the counter at 8.
        intRecCnt += 1

        ' The photo's own node path and label. Attachment records use it as their path, so they
        ' sit beneath the photo.
        Dim strPath As String = strNodePath & "/" & skTreeviewClass.PrmGet(strElement, "FileName_Cal") _
                    & "(" & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & ")"

        For i As Integer = 0 To strFuka.Count - 2
            Dim strFukaFname As String = skTreeviewClass.PrmGet(strFuka(i), "filepath")
            ' Each strFuka entry ends with its FileDrive value and no ";", so one is added before
            ' the fixed attachment entries.
            Dim strFukaElement As String = _
                skTreeviewClass.PrmGet(strFuka(i), "FukaFname") & "(" _
              & skTreeviewClass.PrmGet(strFuka(i), "FukaFnameJ") & "):" _
              & skTreeviewClass.PrmGet(strFuka(i), "FukaFname") & "(" _
              & skTreeviewClass.PrmGet(strFuka(i), "FukaTitle") & "):" _
              & strPath & ":" _
              & strFuka(i) _
              & ";" _
              & "参考図=1;" _
              & "daihyo=0;" _
              & "ID=" & intRecCnt & ";" _
              & "check=" & "false" & ";" _
              & "データ区分=FI写真_参考図"
            strElement &= "[改行]" & vbCr & "[改行]" & intRecCnt & "," & strFukaElement
            intRecCnt += 1
        Next
        Return DialogResult.OK
    End Function
    Private Sub Photo_FX_dt(ByVal row As DataRow,
                            ByRef strElement As String,
                            ByRef intRecCnt As Integer,
                            ByVal strBunrui() As String,
                            ByRef strBunruiAtai() As String)
        ' The dataName is trimmed and lowercased, then mapped to a parameter key that is appended
        ' to strElement. The "=value;" part is added after the Select.
        Select Case row("dataName").Trim.ToLower
            Case "シリアル番号"
                strElement &= "シリアル番号"
            Case "写真ファイル名"
                strElement &= "FileName_Cal"
            Case "写真ファイル日本語名"
                strElement &= "FileNameJ_Cal"
            Case "メディア番号"
                strElement &= "PhotoMedia"
            ' The five classification names are matched against strBunrui, so their values also
            ' feed the node path in Photo_FX_dtAnalysis.
            Case strBunrui(0)
                strElement &= strBunrui(0)
                strBunruiAtai(0) = row("DataValue")
            Case strBunrui(1)
                strElement &= strBunrui(1)
                strBunruiAtai(1) = row("DataValue")
            Case strBunrui(2)
                strElement &= strBunrui(2)
                strBunruiAtai(2) = row("DataValue")
            Case strBunrui(3)
                strElement &= strBunrui(3)
                strBunruiAtai(3) = row("DataValue")
            Case strBunrui(4)
                strElement &= strBunrui(4)
                strBunruiAtai(4) = row("DataValue")
            Case "写真タイトル"
                strElement &= "PhotoTitle"
            Case "工種区分予備"
                strElement &= "工種区分予備"
            Case "撮影箇所"
                strElement &= "撮影箇所"
            Case "撮影年月日"
                strElement &= "撮影年月日"
            Case "代表写真"
                strElement &= "daihyo"
            Case "提出頻度写真"
                strElement &= "提出頻度写真"
            Case "施工管理値"
                strElement &= "施工管理値"
            Case "請負者説明文"
                strElement &= "請負者説明文"
            Case "写真ファイルサイズ"
                strElement &= "filesize"
            Case "参考図"
                MessageBox.Show("予期しないノード" & row("dataName").Trim.ToLower & "があります")
            Case "写真ファイルパス"
            Case Else
                ' A name whose first six characters equal 工種区分予備, such as 工種区分予備2, is used as the
                ' key itself.
                If Strings.Left(row("dataName").ToString, 6).Trim.ToLower = "工種区分予備".Trim.ToLower Then
                    strElement &= row("dataName").Trim.ToLower
                Else
                    MessageBox.Show("予期しないノード" & row("dataName").Trim.ToLower & "があります")
                    ' Leaving here appends neither a key nor a value for the unrecognised name.
                    Exit Sub
                End If
        End Select
        ' InStr looks for dataName inside the combined text, so the 参考図 and 写真ファイルパス rows get no
        ' "=value;" part, matching their branches, which add no key.
        If InStr("参考図" & " " & "写真ファイルパス", row("dataName").Trim.ToLower) = 0 Then
            strElement &= _
                "=" & obraNex.XmlKinshiMojiChikan(row("DataValue")) & ";"
        End If
    End Sub
    Private Sub Photo_FX_dtFuka(ByVal dtProw As DataRow,
                                ByRef strElement As String,
                                ByVal dt As DataTable)
        ' Builds one attachment string from the child rows of the kubun 3 row. Unknown names are
        ' reported and skipped with Continue For, so later rows are still read.
        Dim ID1 As Integer = dtProw("ID1")
        Dim strFilePath As String = ""
        Dim strFileName As String = ""
        Dim strFileName_Cal As String = ""

        FX_FilePathBunkatu(dtProw, strFilePath, strFileName, strFileName_Cal)
        Dim query As EnumerableRowCollection(Of DataRow) = From row In dt Where row("親") = ID1 Order By row("ID1")

        For Each row As DataRow In query
            Select Case row("dataName").Trim.ToLower
                Case "参考図ファイル名"
                    strElement &= "FukaFname"
                Case "参考図ファイル日本語名"
                    strElement &= "FukaFnameJ"
                Case "参考図タイトル"
                    strElement &= "FukaTitle"
                Case "付加情報予備"
                    strElement &= "付加情報予備"
                Case "参考図サイズ"
                    strElement &= "filesize"
                Case "参考図パス"
                Case "対応写真"
                Case Else
                    MessageBox.Show("予期しないノード" & row("dataName").Trim.ToLower & "があります")
                    Continue For
            End Select
            ' The 参考図パス and 対応写真 rows add neither a key nor a value.
            If InStr("参考図パス" & " " & "対応写真", row("dataName").Trim.ToLower) = 0 Then
                strElement &= _
                    "=" & obraNex.XmlKinshiMojiChikan(row("DataValue")) & ";"
            End If
        Next
        ' No trailing ";" is written here, because Photo_FX_dtAnalysis adds one after each
        ' attachment string.
        strElement &= "FilePath=" & strFileName & ";" _
                    & "FileDrive=" & strFilePath
    End Sub
#End Region
End Class
