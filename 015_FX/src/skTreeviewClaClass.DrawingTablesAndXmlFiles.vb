' Builds the flattened text records that describe one drawing and its raster images from rows of a
' DataTable, and adds helpers for file paths, XML loading and dumping, and thumbnail-grid
' settings. Zumen_FX_dtAnalysis selects the rows that share the parent's ID1. It passes attribute
' rows to Zumen_FX_dt, which appends key=value pairs, and raster rows to Zumen_FX_dtFuka, which
' builds a separate parameter string. It then wraps the result into one parent record plus one
' record per raster, numbered from the caller's ByRef counter. Both FX_FilePathBunkatu overloads
' split a stored path into drive, folder-and-file and bare file name. set_SNwind_init fills a
' combo box from T_Hanyo, and get_SNwind looks up the chosen item's grid numbers. CtlTeigi loads
' fixed layout strings into m_dicPointSize.
Imports System.Xml
Imports FX.T_HanyoDataSetTableAdapters
Imports System.Windows.Forms
Imports FenleTra.Common

Partial Public Class skTreeviewClaClass

    '☆☆☆☆☆☆☆☆☆☆☆☆☆☆ 写真XMLの場合   ☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆
    ''' --------------------------------------------------
    ''' <summary>
    '''     図面の解析 </summary>
    ''' <create>2010/08/25</create>
    ''' <update>2010/08/25</update>
    ''' --------------------------------------------------
    Protected Sub Zumen_FX_dtAnalysis(ByVal dtOrg As DataTable, ByRef strElement As String, ByVal dtProw As System.Data.DataRow, ByRef intRecCnt As Integer, ByVal strNodePath As String)        '20100825

        ' ID1 of the parent row picks which rows of dtOrg belong to this drawing, and the parent's
        ' own path and Meisyo columns give its file location.
        Dim ID1 As Integer = dtProw("ID1")

        ' Raster strings collect here, and the array always ends with one empty slot: each value
        ' goes into the last slot, then the array grows by one. After two rasters it holds three
        ' entries, the last one empty.
        Dim strFuka(0) As String


        Dim strFileDrive As String = "" '2012--0104
        Dim strFilePath As String = "" '2012--0104
        Dim strOrgFileName As String = ""
        FX_FilePathBunkatu(dtProw, strFileDrive, strFilePath, strOrgFileName)

        ' The kubun column decides each row's role: 2 is a drawing attribute, 3 is a raster image,
        ' and other values add nothing.
        For Each row As System.Data.DataRow In (From r In dtOrg Where r("ID1") = ID1 Order By r("ID1"))
            Select Case row("kubun")
                Case Is = 1
                    ' A kubun of 1 reaches a Stop statement and adds nothing to the record.
                    Stop
                Case Is = 2
                    '図面のデータセット(親)位置
                    Zumen_FX_dt(row, strElement, intRecCnt)

                Case Is = 3 '2010/08/25
                    ' Starts from an empty string so that each slot holds only this raster's
                    ' parameters.
                    Dim strDtFuka As String = ""
                    Zumen_FX_dtFuka(row, strDtFuka)
                    '深掘り図面のデータセットの保管（ID2の枝を保ぶ）
                    strFuka(strFuka.Count - 1) = strDtFuka
                    ReDim Preserve strFuka(strFuka.Count)

                Case Is = 4
                    ' After the message the loop goes on with the next row, so an unexpected row
                    ' is skipped rather than ending the build.
                    MessageBox.Show("読込データセット不正 ID1=" & row("ID1") & row("kubun")) '--0610
                Case Else
                    MessageBox.Show("読込データセット不正 ID1=" & row("ID1")) '--0610
            End Select
        Next


        ' The parent record is number,FileName(FileNameJ):FileName(PhotoTitle):nodePath:pairs
        ' followed by file fields, with values read back through PrmGet from the accumulated
        ' pairs. Because every pair from Zumen_FX_dt ends in ";", "filepath=" follows directly.
        ' For example, with count 5 and file a.tif the result is
        ' "5,a.tif(...):a.tif(...):root:...;filepath=\dir\a.tif;fileDrive=C;ID=5;..."
        strElement = intRecCnt & "," & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" _
                    & skTreeviewClass.PrmGet(strElement, "FileNameJ_Cal") & "):" _
                    & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" _
                    & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & "):" _
                    & strNodePath & ":" & strElement _
                    & "filepath=" & strFilePath & ";fileDrive=" & strFileDrive _
                    & ";ID=" & intRecCnt & ";check=false;OrgFileName=" & strOrgFileName _
                    & ";データ区分=FI図面" '2012--0210 

        ' The parent takes the current number and the rasters take the following ones. Entering
        ' with 5 and two rasters gives IDs 5, 6 and 7, and the caller gets 8 back through ByRef.
        intRecCnt = intRecCnt + 1

        Dim strSoushi As String '' '2013/10/'04
        ' The tree path for raster records is the node path plus the parent's label, so rasters
        ' appear under their drawing.
        strSoushi = strNodePath & "/" & skTreeviewClass.PrmGet(strElement, "FileName_Cal") & "(" _
                                                        & skTreeviewClass.PrmGet(strElement, "PhotoTitle") & ")" '' '2013/10/'04

        'ラスタ加工 **************

        For i As Integer = 0 To strFuka.Count - 2 Step 1
            Dim strRfilePath As String = skTreeviewClass.PrmGet(strFuka(i), "filepath") '2013/02/'16 追加
            ' Each raster record has the same heading shape as the parent, built from the Fuka
            ' keys. It carries 参考図=1 and data type FI図面_ラスタ so it can be told apart from the
            ' parent's FI図面.
            Dim strF As String = skTreeviewClass.PrmGet(strFuka(i), "FukaFname") & "(" _
                    & skTreeviewClass.PrmGet(strFuka(i), "FukaFnameJ") & "):" _
                    & skTreeviewClass.PrmGet(strFuka(i), "FukaFname") & "(" _
                    & skTreeviewClass.PrmGet(strFuka(i), "FukaTitle") & "):" _
                    & strSoushi & ":" _
                    & strFuka(i) _
                    & ";参考図=" & "1" _
                    & ";ID=" & intRecCnt _
                    & ";check=" & "false" _
                    & ";データ区分=" & "FI図面_ラスタ"
            ' Records are joined with a "[改行]", carriage return, "[改行]" separator, and each one
            ' starts with its own number and a comma, like the parent.
            strElement = strElement & "[改行]" & vbCr & "[改行]" & intRecCnt & "," & strF
            intRecCnt = intRecCnt + 1
        Next
    End Sub


    ''' --------------------------------------------------
    ''' <summary>
    '''     図面のデータセットの作成（親）1件ずつ </summary>
    ''' <create>2010/08/25</create>
    ''' <update>2013/10/04</update>
    ''' --------------------------------------------------
    Private Sub Zumen_FX_dt(ByVal row As System.Data.DataRow, ByRef strElement As String, ByRef intRecCnt As Integer)        '20100825
        Dim strFuka(0) As String
        ' dataName is trimmed and lowercased before matching. The labels are Japanese, so
        ' lowercasing only changes Latin letters.
        Select Case row("dataName").Trim.ToLower

            Case Is = "図面名"
                ' The drawing name and file name are stored under FileNameJ_Cal and FileName_Cal,
                ' the keys Zumen_FX_dtAnalysis reads back for the record heading.
                strElement = strElement & "FileNameJ_Cal"

            Case Is = "図面ファイル名"
                strElement = strElement & "FileName_Cal"

            Case Is = "作成者名"
                strElement = strElement & "作成者名"

            Case Is = "図面ファイル作成ソフトウェア名"
                strElement = strElement & "図面ファイル作成ソフトウェア名"

            Case Is = "縮尺"
                strElement = strElement & "縮尺"

            Case Is = "図面番号"
                strElement = strElement & "図面番号"

            Case Is = "対象工種-数値"
                strElement = strElement & "対象工種-数値"

            Case Is = "格納サブフォルダ"
                strElement = strElement & "格納サブフォルダ"

            Case Is = "測地系"
                strElement = strElement & "測地系"

            Case Is = "基準点情報緯度"
                strElement = strElement & "基準点情報緯度"

            Case Is = "基準点情報経度"
                strElement = strElement & "基準点情報経度"

            Case Is = "ファイルサイズ"
                ' The file size is stored under the key filesize rather than under its label.
                strElement = strElement & "filesize"

            Case Is = "ラスター"
                '2013-10-04
                Dim strDtFuka As String = ""
                ' A raster adds no key to strElement here; only its own parameter string is built.
                Zumen_FX_dtFuka(row, strDtFuka)
                strFuka(strFuka.Count - 1) = strDtFuka
                ReDim Preserve strFuka(strFuka.Count)

            ' A path row adds nothing, because the file location already comes from the parent's
            ' path columns.
            Case Is = "パス" '2013/02/'16 追加  'ラスタは除く
            Case Else
                ' An unknown label shows a message and returns before anything is appended, so
                ' strElement keeps its previous content.
                MessageBox.Show("予期しないノード" & row("dataName").Trim.ToLower & "があります")
                Exit Sub

        End Select
        ' InStr is nonzero when the label occurs inside "ラスター パス". Among the labels that reach
        ' this line, only ラスター and パス match, and both skip the value.
        If InStr("ラスター パス", row("dataName").Trim.ToLower) = 0 Then '2013/02/'16 追加  'ラスタ、パスは除く
            ' The value goes through obraNex.XmlKinshiMojiChikan before it is stored. The closing
            ' ";" ends each pair, and later fields are appended directly after it.
            strElement = strElement & "=" & obraNex.XmlKinshiMojiChikan(row("DataValue")) & ";"
        End If
    End Sub


    ''' --------------------------------------------------
    ''' <summary>
    '''     深掘り図面のデータセットの作成  </summary>
    ''' <create>2010/08/25</create>
    ''' <update>2010/08/25</update>
    ''' --------------------------------------------------
    Private Sub Zumen_FX_dtFuka(ByVal row As System.Data.DataRow, ByRef strElement As String)        '20100825
        Dim strFileDrive As String = "" '2012--0104
        Dim strFilePath As String = "" '2012--0104
        Dim strOrgFileName As String = "" '2012--0104
        FX_FilePathBunkatu(row, strFileDrive, strFilePath, strOrgFileName) '2012--0104
        ' The same original file name fills FukaFname, FukaFnameJ and FukaTitle. The text is
        ' appended to whatever strElement holds, and callers pass an empty string.
        strElement = strElement & "FilePath=" & strFilePath & ";FileDrive=" & strFileDrive _
                                & ";FukaFname=" & strOrgFileName & ";FukaFnameJ=" & strOrgFileName & ";FukaTitle=" & strOrgFileName      '2020/09/15
    End Sub


    '☆☆☆☆☆☆☆☆☆☆☆☆☆☆   ソースファイル名称の分割 ☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆
    ''' <summary>
    ''' ソースファイル名称の分割
    ''' </summary>
    ''' <remarks>図面情報の場合</remarks>
    ''' <history>
    ''' 11-12-05   新規作成
    ''' </history>
    Private Sub FX_FilePathBunkatu(ByVal nodX As XmlNode, ByRef strFileDrive As String,
                                  ByRef strFilePath As String, ByRef strOrgFileName As String)
        Dim ele As XmlElement
        ' Narrowing assignment: a node that is not an XmlElement throws an InvalidCastException
        ' here.
        ele = nodX
        ' Forward slashes become backslashes before the trailing-separator check, so "a/b" and
        ' "a\b" end up the same.
        strFilePath = Replace(skWinConXml.GetXmlAttrbute(ele, "path", "", ""), "/", "\")
        ' The path attribute must be non-empty; for an empty string, Substring(-1, 1) throws an
        ' ArgumentOutOfRangeException.
        If strFilePath.Substring(strFilePath.Length - 1, 1) <> "\" Then
            strFilePath = strFilePath & "\"
        End If
        strFilePath = strFilePath & skWinConXml.GetXmlAttrbute(ele, "filename", "", "")
        strFileDrive = ""
        ' For example, "C:/data/zumen" with filename a.tif becomes "C:\data\zumen\a.tif", then
        ' drive "C" and path "\data\zumen\a.tif". Without a colon the drive stays empty and the
        ' path is kept whole.
        If InStr(strFilePath, ":") Then
            ' Split breaks the path at every colon, but only the first two parts are kept.
            Dim strArray() As String = Split(strFilePath, ":")
            strFileDrive = strArray(0)
            strFilePath = strArray(1)
        End If
        ' The original name is the bare filename attribute, without any folder.
        strOrgFileName = skWinConXml.GetXmlAttrbute(ele, "filename", "", "")
    End Sub

    ''' <summary>
    ''' ソースファイル名称の分割
    ''' </summary>
    ''' <remarks>深掘り図面の場合</remarks>
    ''' <history>
    ''' 11-12-05   新規作成
    ''' </history>
    Private Sub FX_FilePathBunkatu(ByVal row As System.Data.DataRow, ByRef strFileDrive As String, _
                                 ByRef strFilePath As String, ByRef strOrgFileName As String)
        ' Same steps as the XmlNode overload, but the folder comes from the path column and the
        ' file name from Meisyo.
        strFilePath = Replace(row("path"), "/", "\")
        If strFilePath.Substring(strFilePath.Length - 1, 1) <> "\" Then
            strFilePath = strFilePath & "\"
        End If
        strFilePath = strFilePath & row("Meisyo")
        strFileDrive = ""
        If InStr(strFilePath, ":") Then
            Dim strArray() As String = Split(strFilePath, ":")
            strFileDrive = strArray(0)
            strFilePath = strArray(1)
        End If
        strOrgFileName = row("Meisyo")
    End Sub

    ''' <summary>
    ''' Prints the node first, then each child in document order, recursing into grandchildren, so
    ''' the console shows a pre-order listing of the whole subtree.
    ''' </summary>
    Private Sub DisplayTree(ByVal node As XmlNode)
        If Not (IsNothing(node)) Then
            DispFormat(node)
        End If
        If node.HasChildNodes Then
            ' Children are walked through FirstChild and NextSibling, so each child is visited
            ' exactly once in document order.
            node = node.FirstChild
            Do While Not IsNothing(node)
                DisplayTree(node)
                node = node.NextSibling
            Loop
        End If
    End Sub

    Private Sub DispFormat(ByVal node As XmlNode)
        Dim obj As Object

        ' ノードタイプが要素の場合
        If Not (node.HasChildNodes) Then
            ' 再帰終了
            Console.WriteLine(vbTab & node.Name & "<" & node.Value & ">")
        Else
            Console.Write(node.Name)

            ' 要素の場合
            If XmlNodeType.Element = node.NodeType Then
                ' 属性リスト
                Dim attrs As XmlNamedNodeMap

                ' 要素ノードの属性
                attrs = node.Attributes

                ' Each attribute is written as " name<value> " on the same line as the element
                ' name, and the line ends after the last one.
                For Each obj In attrs
                    Console.Write(" " & CType(obj, XmlNode).Name & _
                     "<" & CType(obj, XmlNode).Value & "> ")
                Next

            End If
            Console.WriteLine()
        End If
    End Sub

    ''' <summary>
    ''' XMLファイル読込
    ''' </summary>
    ''' <param name="strXmlName">XMLファイル名称</param>
    ''' <create>2010/06/XX</create>
    ''' <update>2010/06/XX</update>
    Public Function ReadxmlFile(ByVal strXmlName As String) As XmlDocument
        Dim xmldocument As New XmlDocument
        Try
            ' Load accepts a file path or URL. Malformed XML or a missing file raises an exception
            ' that goes back to the caller.
            xmldocument.Load(strXmlName)
        Catch exp As System.Exception
            ' Rethrowing with Throw exp restarts the stack trace at this method, whereas
            ' ReadxmlDoc's bare Throw keeps the original trace.
            Throw (exp)
        End Try
        Return xmldocument
    End Function

    ''' <summary>
    ''' XMLファイル読込
    ''' </summary>
    ''' <param name="strXml">XML文字列</param>
    ''' <create>2010/06/XX</create>
    ''' <update>2010/06/XX</update>
    Public Function ReadxmlDoc(ByVal strXml As String) As XmlDocument
        Dim xmldocument As New XmlDocument
        Try
            ' LoadXml parses the string itself as XML rather than treating it as a file name.
            xmldocument.LoadXml(strXml)
        Catch ex As Exception
            Throw
        End Try
        Return xmldocument
    End Function

    ''' <summary>
    ''' 写真XMLファイルの解析
    ''' </summary>
    ''' <param name="Xmldoc">XMLデータセット </param>
    ''' <create>2010/06/01</create>
    ''' <update>2010/06/XX</update>
    Public Sub PhotoXmlAnalysis(ByVal Xmldoc As XmlDocument)
        Dim Xml_dsnode As XmlNode
        ' Only the document element is printed, in the same format as DispFormat, with no
        ' recursion into its children; DisplayTree gives the full tree.
        Xml_dsnode = Xmldoc.DocumentElement
        ' ダンプ出力
        ' ノードタイプが要素の場合
        If Not (Xml_dsnode.HasChildNodes) Then
            ' 再帰終了
            Console.WriteLine(vbTab & Xml_dsnode.Name & "<" & Xml_dsnode.Value & ">")
        Else
            Console.Write(Xml_dsnode.Name)

            ' 要素の場合
            If XmlNodeType.Element = Xml_dsnode.NodeType Then
                ' 属性リスト
                Dim attrs As XmlNamedNodeMap

                ' 要素ノードの属性
                attrs = Xml_dsnode.Attributes

                For Each obj In attrs
                    Console.Write(" " & CType(obj, XmlNode).Name & _
                     "<" & CType(obj, XmlNode).Value & "> ")
                Next
            End If
            Console.WriteLine()
        End If
    End Sub


    '☆☆☆☆☆☆☆☆ 情報の作成（縮小）☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆
    ''' <summary>
    '''     縮小用コンボボックス(SKコンポボックス)に設定する </summary>
    ''' <param name="cbx">      対象コンボボックス </param>
    ''' <param name="strKeiretu">       系列 </param>
    ''' <param name="strKubun">         区分 </param>
    ''' <create>2010/05/31</create>
    ''' <update>2010/XX/XX</update>
    Public Sub set_SNwind_init(ByRef cbx As ComboBox, _
            ByVal strKeiretu As String, ByVal strKubun As String)

        Dim T_HanyoTA As New T_HanyoTableAdapter
        Dim T_HanyoDS As New T_HanyoDataSet

        ' Selects the T_Hanyo rows for this series and category; their Name values become the
        ' combo items.
        T_HanyoTA.FillBy_Kubun(T_HanyoDS.T_Hanyo, strKeiretu, strKubun _
                                            )
        cbx.Items.Clear()
        ' Items are added in the order the query returns them.
        For i As Integer = 0 To T_HanyoDS.T_Hanyo.Count - 1
            cbx.Items.Add(T_HanyoDS.T_Hanyo(i).Name)
        Next
        ' Needs at least three rows, because row index 2 becomes the default text. That text is
        ' what get_SNwind later uses as its lookup key.
        cbx.Text = T_HanyoDS.T_Hanyo(2).Name
    End Sub

    '☆☆☆☆☆☆☆☆☆☆☆☆☆  コンボボックスの名称から軒数、分割数等を得る（縮小）  ☆☆☆☆☆☆☆☆☆☆☆☆☆☆
    ''' <summary>
    '''  コンボボックスの名称から軒数、分割数等を得る（縮小） </summary>
    ''' <param name="SNW">     （縮小）</param>
    ''' <create>2010/05/31</create>
    ''' <update>2010/XX/XX</update>
    Public Sub get_SNwind(ByRef SNW As SNwind, ByVal cbx As ComboBox, _
            ByVal strKeiretu As String, ByVal strKubun As String, ByVal intKaishi As Integer)

        Dim T_HanyoTA As New T_HanyoTableAdapter
        Dim T_HanyoDS As New T_HanyoDataSet

        ' The combo's current text must exactly match a Name for this series and category, since
        ' it is used as a query key.
        T_HanyoTA.FillBy_Kubun_Name(T_HanyoDS.T_Hanyo, strKeiretu, strKubun, _
                    cbx.Text _
                    )
        ' With no match, SNW is left untouched after the message, so the caller keeps its previous
        ' settings.
        If T_HanyoDS.T_Hanyo.Count = 0 Then
            MessageBox.Show("指定されたコンボボックスの枚数が正しくありません。")
            Exit Sub
        End If
        ' Only the first matching row is used. Its three numeric columns become the vertical
        ' count, horizontal count and suffix number.
        SNW.intTate = System.Convert.ToInt32(T_HanyoDS.T_Hanyo(0).Suti)
        SNW.intYoko = System.Convert.ToInt32(T_HanyoDS.T_Hanyo(0).Suti2)
        SNW.intSoeji = System.Convert.ToInt32(T_HanyoDS.T_Hanyo(0).Suti3)
        SNW.strBunkatu = T_HanyoDS.T_Hanyo(0).Name2
        ' The start value comes from the caller, not from the table.
        SNW.intKaishi = intKaishi

    End Sub
    '☆☆☆☆☆☆☆☆☆☆☆    ColumnのWidth      ☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆☆
    ''' <create>2010/06/13</create>
    ''' <update>2010/XX/XX</update>
    Public Sub CtlTeigi()
        ' Entries are added without clearing m_dicPointSize first, so a repeated call meets keys
        ' that are already present.
        m_intEventF = 1
        ' Each grid entry gives rows, columns, suffix number, start value and tile count, where
        ' the tile count equals rows times columns (2×2=4). The suffix number also prefixes that
        ' grid's control keys: 4枚 has intSoeji 3, so its controls use keys "3_...".
        m_dicPointSize.Add("4枚", "intTate = 2,intYoko = 2,intSoeji = 3,intKaishi=0, intyososu =4")
        m_dicPointSize.Add(LCase("3_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        ' The doubled quote inside text="" is VB's escape for one quote character. The stored
        ' string therefore reads text=",Visible = false.
        m_dicPointSize.Add(LCase("3_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("3_label1"), "top=80,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("3_label2"), "top=110,left=2,height=20,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("3_check1"), "top=110,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("3_check2"), "top=110,left=86,height=20,width=40,Visible = True,Enabled=true")
        m_dicPointSize.Add(LCase("3_picture1"), "top=5,left=5,height=75,width=125,Visible = True")
        m_dicPointSize.Add(LCase("3_panel1"), "height=130,width=140,Visible = True")
        m_dicPointSize.Add(LCase("3_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

        ' The 9-tile grid uses suffix 2 and the same control sizes as the 4-tile grid.
        m_dicPointSize.Add("9枚", "intTate = 3,intYoko = 3,intSoeji = 2,intKaishi=0, intyososu =9")
        m_dicPointSize.Add(LCase("2_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        m_dicPointSize.Add(LCase("2_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("2_label1"), "top=80,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("2_label2"), "top=110,left=2,height=20,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("2_check1"), "top=110,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("2_check2"), "top=110,left=86,height=20,width=40,Visible = True,Enabled=true")
        m_dicPointSize.Add(LCase("2_picture1"), "top=5,left=5,height=75,width=125,Visible = True")
        m_dicPointSize.Add(LCase("2_panel1"), "height=130,width=140,Visible = True")
        m_dicPointSize.Add(LCase("2_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

        ' The 16-tile grid uses suffix 1 and is the only plain grid with taller pictures and
        ' panels: picture height 80 and panel height 140, with labels shifted down by 5.
        m_dicPointSize.Add("16枚", "intTate = 4,intYoko = 4,intSoeji = 1,intKaishi=0, intyososu =16")
        m_dicPointSize.Add(LCase("1_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        m_dicPointSize.Add(LCase("1_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("1_label1"), "top=85,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("1_label2"), "top=115,left=2,height=18,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("1_check1"), "top=115,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("1_check2"), "top=115,left=86,height=20,width=40,Visible = True,Enabled=true")
        m_dicPointSize.Add(LCase("1_picture1"), "top=5,left=5,height=80,width=125,Visible = True")
        m_dicPointSize.Add(LCase("1_panel1"), "height=140,width=140,Visible = True")
        m_dicPointSize.Add(LCase("1_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

        m_dicPointSize.Add("25枚", "intTate = 5,intYoko = 5,intSoeji = 0,intKaishi=0, intyososu =25")
        m_dicPointSize.Add(LCase("0_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        m_dicPointSize.Add(LCase("0_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("0_label1"), "top=80,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("0_label2"), "top=110,left=2,height=20,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("0_check1"), "top=110,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("0_check2"), "top=110,left=86,height=20,width=40,Visible = True,Enabled=true")
        m_dicPointSize.Add(LCase("0_picture1"), "top=5,left=5,height=75,width=125,Visible = True")
        m_dicPointSize.Add(LCase("0_panel1"), "height=130,width=140,Visible = True")
        m_dicPointSize.Add(LCase("0_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

        ' The "s" variants repeat the plain grids with keys like "3s_...". They use a start value
        ' of 1000 and disable check2 instead of enabling it.
        m_dicPointSize.Add("4枚s", "intTate = 2,intYoko = 2,intSoeji = 3,intKaishi=1000,intyososu = 4")
        m_dicPointSize.Add(LCase("3s_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        m_dicPointSize.Add(LCase("3s_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("3s_label1"), "top=80,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("3s_label2"), "top=110,left=2,height=20,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("3s_check1"), "top=110,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("3s_check2"), "top=110,left=86,height=20,width=40,Visible = True,Enabled=false")
        m_dicPointSize.Add(LCase("3s_picture1"), "top=5,left=5,height=75,width=125,Visible = True")
        m_dicPointSize.Add(LCase("3s_panel1"), "height=130,width=140,Visible = True")
        m_dicPointSize.Add(LCase("3s_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

        m_dicPointSize.Add("9枚s", "intTate = 3,intYoko = 3,intSoeji = 2,intKaishi=1000,intyososu = 9")
        m_dicPointSize.Add(LCase("2s_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        m_dicPointSize.Add(LCase("2s_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("2s_label1"), "top=80,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("2s_label2"), "top=110,left=2,height=20,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("2s_check1"), "top=110,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("2s_check2"), "top=110,left=86,height=20,width=40,Visible = True,Enabled=false")
        m_dicPointSize.Add(LCase("2s_picture1"), "top=5,left=5,height=75,width=125,Visible = True")
        m_dicPointSize.Add(LCase("2s_panel1"), "height=130,width=140,Visible = True")
        m_dicPointSize.Add(LCase("2s_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

        m_dicPointSize.Add("16枚s", "intTate = 4,intYoko = 4,intSoeji = 1,intKaishi=1000,intyososu = 16")
        m_dicPointSize.Add(LCase("1s_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        m_dicPointSize.Add(LCase("1s_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("1s_label1"), "top=85,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("1s_label2"), "top=115,left=2,height=20,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("1s_check1"), "top=115,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("1s_check2"), "top=115,left=86,height=20,width=40,Visible = True,Enabled=false")
        m_dicPointSize.Add(LCase("1s_picture1"), "top=5,left=5,height=80,width=125,Visible = True")
        m_dicPointSize.Add(LCase("1s_panel1"), "height=140,width=140,Visible = True")
        m_dicPointSize.Add(LCase("1s_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

        m_dicPointSize.Add("25枚s", "intTate = 5,intYoko = 5,intSoeji = 0,intKaishi=1000,intyososu = 25")
        m_dicPointSize.Add(LCase("0s_text1"), "top=1,left=2,height=1,width=1,Visible = false")
        m_dicPointSize.Add(LCase("0s_button1"), "top=1,left=2,height=1,width=1,text="",Visible = false")
        m_dicPointSize.Add(LCase("0s_label1"), "top=80,left=2,height=30,width=150,Visible = True")
        m_dicPointSize.Add(LCase("0s_label2"), "top=110,left=2,height=20,width=40,text=代表,Visible = True")
        m_dicPointSize.Add(LCase("0s_check1"), "top=110,left=44,height=20,width=40,Visible = false")
        m_dicPointSize.Add(LCase("0s_check2"), "top=110,left=86,height=20,width=40,Visible = True,Enabled=false")
        m_dicPointSize.Add(LCase("0s_picture1"), "top=5,left=5,height=75,width=125,Visible = True")
        m_dicPointSize.Add(LCase("0s_panel1"), "height=130,width=140,Visible = True")
        m_dicPointSize.Add(LCase("0s_labelp"), "top=1,left=1,height=13,width=1,Visible = True")

    End Sub

End Class
