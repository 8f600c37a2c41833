' Flattens photo and drawing entries into text records for a tree view, either from FX-style XML
' nodes or, through dt_FX_toStr, from the rows of a DataSet_FI. Each record is one string:
' "ID,label:label:tree path:" followed by semicolon-separated key=value fields. Records are joined
' with "[改行]" & vbCr & "[改行]", and dt_FX_toStr splits the finished string on that same separator.
' A ByRef record counter runs through every call and supplies each record's ID. Each 参考図 or ラスター
' child adds its own record right after its parent's record, under a path built from the parent's
' tree path and labels.
Option Strict Off
Option Explicit On
Imports FenleTra.Win.DalroVex
Imports System.Xml

Partial Public Class skTreeviewClaClass

    ''' <summary>
    ''' Reads one photo node's children into key=value fields, then rewrites strElement as the photo
    ''' record followed by one record per 参考図 child. If the node has no children, strElement and
    ''' intRecCnt are left unchanged. Because strElement is appended to, the caller should pass it
    ''' empty.
    ''' </summary>
    Private Sub Photo_FX_Node(ByVal nodx As System.Xml.XmlNode, ByRef strElement As String, ByRef intRecCnt As Integer)
        ' These five names serve as Case labels, as record keys, and as the levels of the photo's
        ' folder path, in this order.
        Dim strRootNodeName(4) As String
        Dim strRootNodeValue(4) As String
        Dim common_TrimString As String
        ' FukaNode always keeps one empty slot at its end. Each 参考図 fills the last slot and then
        ' grows the array by one, so n reference images give Count = n + 1.
        Dim FukaNode(0) As String
        Dim strFileDrive As String = ""
        Dim strFilePath As String = ""
        Dim strOrgFilename As String = ""

        strRootNodeName(0) = "写真-大分類"
        strRootNodeName(1) = "写真区分"
        strRootNodeName(2) = "工種"
        strRootNodeName(3) = "種別"
        strRootNodeName(4) = "細別"

        For a As Integer = 0 To 4
            strRootNodeValue(a) = ""
        Next
        ' Drive, folder and original file name come from the photo node itself, before its
        ' children are read.
        FX_FilePathBunkatu(nodx, strFileDrive, strFilePath, strOrgFilename)
        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
            Do While IsNothing(nodx) = False
                Dim stChildEl As XmlElement
                stChildEl = CType(nodx, XmlElement)
                Dim stName As String
                stName = skWinConXml.GetXmlAttrbute(stChildEl, "name")

                ' ToLower changes only Latin letters, so the Japanese labels must match exactly
                ' apart from surrounding spaces.
                common_TrimString = stName.Trim.ToLower
                Select Case common_TrimString
                    Case "シリアル番号"
                        strElement &= "シリアル番号=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "写真ファイル名"
                        strElement &= "FileName_Cal=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "写真ファイル日本語名"
                        strElement &= "FileNameJ_Cal=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "メディア番号"
                        strElement &= "PhotoMedia=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    ' VB Select Case accepts non-constant labels, so these array elements are
                    ' compared just like the literal strings.
                    Case strRootNodeName(0)
                        strElement &= strRootNodeName(0) & "=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                        strRootNodeValue(0) = skWinConXml.GetXmlAttrbute(stChildEl, "value")
                    Case strRootNodeName(1)
                        strElement &= strRootNodeName(1) & "=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                        strRootNodeValue(1) = skWinConXml.GetXmlAttrbute(stChildEl, "value")
                    Case strRootNodeName(2)
                        strElement &= strRootNodeName(2) & "=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                        strRootNodeValue(2) = skWinConXml.GetXmlAttrbute(stChildEl, "value")
                    Case strRootNodeName(3)
                        strElement &= strRootNodeName(3) & "=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                        strRootNodeValue(3) = skWinConXml.GetXmlAttrbute(stChildEl, "value")
                    Case strRootNodeName(4)
                        strElement &= strRootNodeName(4) & "=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                        strRootNodeValue(4) = skWinConXml.GetXmlAttrbute(stChildEl, "value")
                    Case "写真タイトル"
                        strElement &= "PhotoTitle=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "工種区分予備"
                        strElement &= "工種区分予備=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "撮影箇所"
                        strElement &= "撮影箇所=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "撮影年月日"
                        strElement &= "撮影年月日=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "代表写真"
                        strElement &= "daihyo=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "提出頻度写真"
                        strElement &= "提出頻度写真=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "施工管理値"
                        strElement &= "施工管理値=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "請負者説明文"
                        strElement &= "請負者説明文=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "写真ファイルサイズ"
                        strElement &= "filesize=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "参考図"
                        Dim strFukafilePath As String = ""
                        Photo_FX_Fuka(nodx, strFukafilePath)
                        ' Example: with one earlier 参考図, Count is 2, this fills index 1, and ReDim
                        ' makes Count 3.
                        FukaNode(Enumerable.Count(FukaNode) - 1) = strFukafilePath
                        ReDim Preserve FukaNode(Enumerable.Count(FukaNode))
                    ' A 写真ファイルパス child adds no field and raises no message.
                    Case "写真ファイルパス"
                    Case Else
                        ' An unknown child only shows a message; the loop goes on with the next
                        ' sibling.
                        MessageBox.Show("予期しないノード" & stName.Trim.ToLower & "があります")
                End Select

                nodx = nodx.NextSibling
            Loop
            '' 「写真」を格納するフォルダ名をつくる。大項目-工種-種別-細別
            '' 大項目しかない場合は、それをコピーする。
            For ia As Integer = 0 To Enumerable.Count(strRootNodeValue) - 1
                ' Each classification value, including empty ones, passes through
                ' obraNex.XmlKinshiMojiChikan before it is used in the folder path.
                Call obraNex.XmlKinshiMojiChikan(strRootNodeValue(ia))
            Next
            ' An empty level repeats the level above it. Example: 大分類 "A", 写真区分 "B", the rest
            ' empty gives "写真/A/B/B/B/B". An empty 大分類 leaves empty segments after "写真/".
            Dim strFuka_1 = "写真/" & strRootNodeValue(0)
            For ib As Integer = 1 To Enumerable.Count(strRootNodeValue) - 1
                If strRootNodeValue(ib) = "" Then
                    strRootNodeValue(ib) = strRootNodeValue(ib - 1)
                End If
                strFuka_1 &= "/" & strRootNodeValue(ib)
            Next

            ' The record is the counter, then FileName_Cal(FileNameJ_Cal), then
            ' FileName_Cal(PhotoTitle), then the folder path, then every collected field, and
            ' finally the path, drive, ID, check flag, original name and data kind. The ID field
            ' repeats the leading counter.
            strElement = intRecCnt & "," & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" & skTreeviewClass.PrmGet(strElement, "FileNameJ_Cal") & "):" _
            & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & "):" & strFuka_1 & ":" _
            & strElement & "filepath=" & strFilePath & _
                ";fileDrive=" & strFileDrive & ";ID=" & intRecCnt & ";check=false;OrgFileName=" & strOrgFilename & _
                ";データ区分=FI写真"
            ' The counter is incremented before the reference records are numbered, so the photo
            ' is n and its reference images are n+1, n+2 and so on.
            intRecCnt += 1
            '' 参考図

            Dim strFuka_1_Fuka As String = strFuka_1 & "/" & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & ")"

            ' The upper bound is Count - 2 because the last slot of FukaNode is always the empty
            ' one.
            For ieFuka As Integer = 0 To Enumerable.Count(FukaNode) - 2
                Dim strFukaPath As String = skTreeviewClass.PrmGet(FukaNode(ieFuka), "filepath")
                Dim strFuka_2 = skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaFname") & "(" & skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaFnameJ") & "):" _
                              & skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaFname") & "(" & skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaTitle") & "):" _
                              & strFuka_1_Fuka & ":" _
                              & FukaNode(ieFuka) & ";参考図=1;daihyo=0;ID=" & intRecCnt & ";check=false;" & _
                                "データ区分=FI写真_参考図"
                ' This separator is the same one dt_FX_toStr splits on, so each reference image
                ' becomes its own entry.
                strElement &= "[改行]" & vbCr & "[改行]" & _
                                intRecCnt & "," & strFuka_2
                intRecCnt += 1
            Next
        End If

    End Sub
    ''' <summary>
    ''' Collects one 参考図 node's fields under the keys that Photo_FX_Node reads back (FukaFname,
    ''' FukaFnameJ, FukaTitle). It ends with FilePath and FileDrive, which come from
    ''' FX_FilePathBunkatu. If the node has no children, nothing is added, not even the path.
    ''' </summary>
    Private Sub Photo_FX_Fuka(ByVal nodx As System.Xml.XmlNode, ByRef strElement As String)
        Dim strFileDrive As String = ""
        Dim strFilePath As String = ""
        Dim strOrgFilename As String = ""
        FX_FilePathBunkatu(nodx, strFileDrive, strFilePath, strOrgFilename)
        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
            Do While IsNothing(nodx) = False
                Dim stChildEl As XmlElement
                stChildEl = CType(nodx, XmlElement)
                Dim stName As String
                stName = skWinConXml.GetXmlAttrbute(stChildEl, "name")

                ' 参考図パス and 対応写真 are accepted but add no field.
                Select Case stName.Trim.ToLower
                    Case "参考図ファイル名"
                        strElement &= "FukaFname=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "参考図ファイル日本語名"
                        strElement &= "FukaFnameJ=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "参考図タイトル"
                        strElement &= "FukaTitle=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "付加情報予備"
                        strElement &= "付加情報予備=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "参考図サイズ"
                        strElement &= "filesize=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "参考図パス"

                    Case "対応写真"

                    Case Else
                        MessageBox.Show("予期しないノード" & stName.Trim.ToLower & "があります")

                End Select

                nodx = nodx.NextSibling
            Loop
            ' No trailing semicolon is written here; the caller supplies it when it appends
            ' ";参考図=1".
            strElement &= "FilePath=" & strFilePath & ";FileDrive=" & strFileDrive
        End If
    End Sub
    ''' <summary>
    ''' Walks nested 図面階層 nodes, extending strNodePath by one level per step. Each 図面データ found adds
    ''' its records to strElements. The record counter intRecCnt is passed down, so every level of
    ''' the walk shares it, and it starts at 0 with the outermost call.
    ''' </summary>
    Private Sub Zumen_FX_XmlAnalysis(ByRef strElements As String, ByVal nodx As System.Xml.XmlNode, _
                               ByRef strNodePath As String, Optional ByRef intRecCnt As Integer = 0)
        Dim common_TrimString As String
        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
            Do While IsNothing(nodx) = False
                ' Only the element name up to the first space is compared, so any text after a
                ' space in the name is ignored.
                common_TrimString = Split(nodx.Name.Trim, " ")(0).Trim
                Select Case common_TrimString
                    Case "図面データ"
                        Dim strTmp As String = ""
                        Zumen_FX_Node(nodx, strTmp, intRecCnt, strNodePath)
                        ' The first record is stored without a leading separator, so splitting the
                        ' result gives no empty first entry.
                        If strElements.Length = 0 Then
                            strElements = strTmp
                        Else
                            strElements &= "[改行]" & vbCr & "[改行]" & strTmp
                        End If
                        nodx = nodx.NextSibling
                    Case "図面階層"
                        Dim stChildEl As XmlElement
                        stChildEl = CType(nodx, XmlElement)
                        ' strNodePath is ByRef, so the nested call sees this level's name
                        ' appended; every 図面データ below it uses the extended path.
                        strNodePath &= "/" & skWinConXml.GetXmlAttrbute(stChildEl, "name")
                        Zumen_FX_XmlAnalysis(strElements, nodx, strNodePath, intRecCnt)
                        ' After the nested walk returns, the path is replaced with
                        ' skWinConTV.ParentPath of the extended path, before the next sibling is
                        ' read.
                        strNodePath = skWinConTV.ParentPath(strNodePath)
                        nodx = nodx.NextSibling
                    Case Else
                        ' Any other child stops in the debugger only when one is attached;
                        ' otherwise it is skipped.
                        If Debugger.IsAttached Then Debugger.Break()
                        nodx = nodx.NextSibling
                End Select
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Builds the drawing record and its raster records in the same way as Photo_FX_Node. The tree
    ''' path here is the strNodePath given by the hierarchy walk, not one built from classification
    ''' values.
    ''' </summary>
    Private Sub Zumen_FX_Node(ByVal nodx As System.Xml.XmlNode _
    , ByRef strElement As String, ByRef intRecCnt As Integer _
    , ByRef strNodePath As String)
        Dim common_TrimString As String
        Dim FukaNode(0) As String
        Dim strFileDrive As String = ""
        Dim strFilePath As String = ""
        Dim strOrgFilename As String = ""
        FX_FilePathBunkatu(nodx, strFileDrive, strFilePath, strOrgFilename)
        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
            Do While IsNothing(nodx) = False
                Dim stChildEl As XmlElement
                stChildEl = CType(nodx, XmlElement)
                Dim stName As String
                stName = skWinConXml.GetXmlAttrbute(stChildEl, "name")

                common_TrimString = stName.Trim.ToLower
                Select Case common_TrimString
                    Case "図面名"
                        strElement &= "FileNameJ_Cal=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "図面ファイル名"
                        strElement &= "FileName_Cal=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "作成者名"
                        strElement &= "作成者名=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"

                    Case "図面ファイル作成ソフトウェア名"
                        strElement &= "図面ファイル作成ソフトウェア名=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "縮尺"
                        strElement &= "縮尺=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"

                    Case "図面番号"
                        strElement &= "図面番号=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "対象工種-数値"
                        ' The 対象工種-数値 value is stored under PhotoTitle, which is the key the
                        ' record's second label reads.
                        strElement &= "PhotoTitle=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "格納サブフォルダ"
                        strElement &= "格納サブフォルダ=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "測地系"
                        strElement &= "測地系=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "基準点情報緯度"
                        strElement &= "基準点情報緯度=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "基準点情報経度"
                        strElement &= "基準点情報経度=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "ファイルサイズ"
                        strElement &= "filesize=" & skWinConXml.GetXmlAttrbute(stChildEl, "value") & ";"
                    Case "ラスター"
                        Dim strFukafilePath As String = ""
                        Zumen_FX_Fuka(nodx, strFukafilePath)
                        ' The same trailing-empty-slot rule as the photo's FukaNode applies here.
                        FukaNode(Enumerable.Count(FukaNode) - 1) = strFukafilePath
                        ReDim Preserve FukaNode(Enumerable.Count(FukaNode))
                    ' A パス child adds no field and raises no message.
                    Case "パス"
                    Case Else
                        MessageBox.Show("予期しないノード" & stName.Trim.ToLower & "があります")
                End Select
                nodx = nodx.NextSibling
            Loop

            ' The layout matches the photo record, with strNodePath as the tree path and FI図面 as
            ' the data kind.
            strElement = intRecCnt & "," & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" & skTreeviewClass.PrmGet(strElement, "FileNameJ_Cal") & "):" _
            & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & "):" & strNodePath & ":" _
            & strElement & "filepath=" & strFilePath & _
                ";fileDrive=" & strFileDrive & ";ID=" & intRecCnt & ";check=false;OrgFileName=" & strOrgFilename & _
                ";データ区分=FI図面"
            ' The drawing takes ID n, and its rasters follow as n+1 onward.
            intRecCnt += 1
            '' 参考図

            Dim strFuka_1_Fuka As String = strNodePath & "/" & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & ")"

            For ieFuka As Integer = 0 To Enumerable.Count(FukaNode) - 2
                Dim strFukaPath As String = skTreeviewClass.PrmGet(FukaNode(ieFuka), "filepath")
                ' Raster records carry 参考図=1 but, unlike photo reference records, no daihyo field.
                Dim strFuka_2 = skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaFname") & "(" & skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaFnameJ") & "):" _
                              & skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaFname") & "(" & skTreeviewClass.PrmGet(FukaNode(ieFuka), "FukaTitle") & "):" _
                              & strFuka_1_Fuka & ":" _
                              & FukaNode(ieFuka) & ";参考図=1;ID=" & intRecCnt & ";check=false;" & _
                                "データ区分=FI図面_ラスタ"
                strElement &= "[改行]" & vbCr & "[改行]" & _
                                intRecCnt & "," & strFuka_2
                intRecCnt += 1
            Next
        End If

    End Sub
    ''' <summary>
    ''' Does not read the raster node's children. All three name fields are set to the original file
    ''' name taken from the node, so the raster's label reads orig(orig):orig(orig).
    ''' </summary>
    Private Sub Zumen_FX_Fuka(ByVal nodx As System.Xml.XmlNode, ByRef strElement As String)
        Dim strFileDrive As String = ""
        Dim strFilePath As String = ""
        Dim strOrgFilename As String = ""
        FX_FilePathBunkatu(nodx, strFileDrive, strFilePath, strOrgFilename)
        strElement &= "FilePath=" & strFilePath & ";FileDrive=" & strFileDrive & _
            ";FukaFname=" & strOrgFilename & ";FukaFnameJ=" & strOrgFilename & ";FukaTitle=" & strOrgFilename
    End Sub
    ''' <summary>
    ''' Builds records from the dataset's photo rows and then its drawing rows, and returns them in
    ''' strDic split on the record separator. The progress form is shown and updated only during the
    ''' photo loop. The return value is the progress form's DialogResult.
    ''' </summary>
    Public Function dt_FX_toStr(ByVal ds As DataSet_FI, ByRef strDic() As String) As DialogResult
        Dim strFilePathDic() As String
        Dim nFilePathDic As Integer
        Dim dr As DataRow

        Dim strElements As String = ""
        Dim strNodePath As String
        '(1)写真を以下の日本語名でTreeviewのroot(主項目)に入れる
        '     　　写真-大分類  --> 写真区分→工種→種別→細別へと納める

        Dim strMPR As String
        ' Every photo record gathered here is given this root path.
        strNodePath = "写真/写真"
        ' Only photo rows with kubun equal to 1 are used, in ID1 order. With Option Strict Off,
        ' the comparison is late-bound.
        Dim drs_CP1 = ds.Table_Photo.AsEnumerable() _
                      .Where(Function(row) row("kubun") = 1) _
                      .OrderBy(Function(row) row("ID1"))
        ' The progress range is the number of photo rows after filtering.
        fxFrmPrg.ProgressMax = Enumerable.Count(drs_CP1)
        fxFrmPrg.ProgressMin = 0
        fxFrmPrg.Visible = True
        fxFrmPrg.TopMost = True

        Dim intCnt As Integer = 0
        For Each dr In drs_CP1
            intCnt += 1
            ' When the progress form reports an abort, the remaining photo rows are skipped, but
            ' the drawing rows below are still processed.
            If fxFrmPrg.IsAborting = True Then
                Exit For
            End If
            fxFrmPrg.ProgressValue = intCnt
            ' The message shows the row's first five columns run together.
            fxFrmPrg.ProgressMsg = dr(0) & dr(1) & dr(2) & dr(3) & dr(4)
            ' Lets the form repaint and register an abort between rows.
            Application.DoEvents()

            strMPR = ""
            ' nFilePathDic is never assigned in this function, so it holds 0 here.
            Call Photo_FX_dtAnalysis(ds.Table_Photo, strMPR, dr, nFilePathDic, strNodePath)
            ' Each row's text joins the running string with the same separator used inside the
            ' node methods.
            If strElements.Length = 0 Then
                strElements = strMPR
            Else
                strElements &= "[改行]" & vbCr & "[改行]" & strMPR
            End If
        Next

        ' The path is reset before the drawing rows, so the photo path does not carry over.
        strNodePath = "図面/図面"
        Dim drs_CP4 = ds.Table_Drawing.AsEnumerable() _
                      .Where(Function(row) row("parentID") = 1) _
                      .OrderBy(Function(row) row("ID1"))
        ' CopyToDataTable throws InvalidOperationException when no drawing row has parentID 1,
        ' so an empty copy of the table's schema is used in that case.
        Dim dvCP4 = If(drs_CP4.Any(), drs_CP4.CopyToDataTable(), ds.Table_Drawing.Clone())
        ' Gets the same strElements that already holds the photo records.
        Call Zumen_FX_dt_Meisai_Analysis(ds.Table_Drawing, strElements, dvCP4, nFilePathDic, strNodePath)

        ' If nothing was gathered, Split returns one empty string rather than an empty array.
        strFilePathDic = Split(strElements, "[改行]" & vbCr & "[改行]")
        strDic = strFilePathDic
        Return fxFrmPrg.DialogResult
    End Function


End Class
