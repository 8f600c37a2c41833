' Turns photo-register XML into an array of text records for a tree view. XmltoStr walks each 写真情報
' element under photodata, and PhotoXmlAnalysis, with Photo_SyashinFaile, Photo_Kosyu, Photo_Fuka
' and Photo_Satuei, collects its child values into one "key=value;" string led by a record number,
' two display labels and a slash-separated classification path. Each 付加情報 (参考図) inside a photo
' also becomes its own record, nested under its photo's path. Records are joined with "[改行]" vbCr
' "[改行]" and split on that same text at the end, so the separator must not appear inside a value.
' Xml_FX_toStr does the same for a root/写真body/図面body layout, and Photo_FX_XmlAnalysis recurses
' into nested 写真階層 levels.
Imports System.Xml

Imports FX.Common_Functions.ImageFunctions
Imports FenleTra.Common.ObraNex
Imports FenleTra.Win.DalroVex
Imports FenleTra.Common

Partial Public Class skTreeviewClaClass

#Region "-----定数-----"

    ''' <summary>FenleTra.Common.ObraNex.DalviLin</summary>
    Private dalviLin As New DalviLin
    ''' <summary>FenleTra.Common.ObraNex.ObraNex</summary>
    Private obraNex As New ObraNex

    ''' <summary>FenleTra.Win.SkWinControl.skXml</summary>
    Private skWinConXml As New skXml
    ''' <summary>FenleTra.Win.SkWinControl.TreeviewClass</summary>
    Private skWinConTV As New skTreeview

    Private fxFrmPrg As New frmProgress

#End Region
    Public gintProgramNumber As Integer

#Region "-----定数-----"
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 11 x 3 DateTime values and m_timeSpan holds
    ''' 11 Long values.
    ''' </summary>
    Private m_time(10, 2) As DateTime
    Private m_timeSpan(10) As Long
#End Region

    ''' <summary>Snider情報</summary>
    Public m_SNwind As skTreeviewClaClass.SNwind
    Public m_SNwind_Selected As skTreeviewClaClass.SNwind

    Public tvSelTree As System.Windows.Forms.TreeView


    ''' <summary>
    ''' Bounds are upper indices, so each array is 20001 rows by 6 columns; m_strYoso_selected has
    ''' the same shape, so rows can be copied across index for index.
    ''' </summary>
    Public m_strYoso(20000, 5) As String
    Public m_strYoso_selected(20000, 5) As String

    ''' <summary>Treeviewの表示要素をもてつネスト型ディクショナリ
    ''' <para>Dictionary("m_intPageNo"の項目名) (Item = Dictionary(カラム名, 値)</para></summary>
    ''' <remarks>Dictionary("ページ定義", "表示名") = "ページ表示名" 
    ''' <para>Dictionary("ページ定義", "表示順") = "表示順"</para></remarks>
    ''' <remarks>called by treeview_RegistNode</remarks>
    Public m_dicPhtoSel As New Dictionary(Of String, String)

    ''' <summary>Selectedに保存するための昔の検索情報</summary>
    ''' <remarks>m_strYoso_selectedにコピーする</remarks>
    ''' <remarks>called by 検索時</remarks>
    Public m_strindexOld As String   'common

    ''' <summary>全ファイルの和</summary>
    Public m_lngFileSizeAll As Long


    ''' <summary>treeview表示要素変数：なし１　：＊＊＊、２　：ファイル名（撮影日）（欠陥名）、４　：日本語名（英語名）</summary>
    ''' <remarks>あわせて、m_intHyojiSに設定</remarks>
    ''' <remarks>0:なし、1："ファイル名"、2：日本語名（撮影箇所）、4：ファイル名（撮影日）（欠陥名）</remarks>
    ''' <remarks>called by treeview_RegistNode</remarks>
    Public m_intHyojiS As Integer = 1


    ''' <summary>Selectedに保存するための昔の検索情報</summary>
    ''' <remarks>m_strYoso_selectedにコピーする</remarks>
    ''' <remarks>called by 検索時</remarks>
    Public m_intHyojiS_selected As Integer = 1


    ''' <remarks>ファイル系　m_dicPhtoに対してデータ区分）*をxmlにセット用ファイルを作成する場合に"2"のみセット"1"</remarks>
    Public m_intYosoMax As Integer

    ''' <summary>検索条件Dictionary</summary>
    Public m_dicYosoKey As New Dictionary(Of String, String)
    Public m_dicYosoKey_Selected As New Dictionary(Of String, String)


    'treeをクリック時はY軸を比較しクリックした時のY位置を
    '再度treeを開いたときに左上が以前と同じになるようする。
    'その変数をm_intVscrollPosとする。
    Public g_intVscrollTopOld As Integer

    ''' <summary> 
    ''' <para>イメージをキーに上下パスをデータサイズのセットした配列を返す。ファイルサイズは上下書き番号を下位置に足したもの</para>
    ''' <para>Dictionary("aaa.tiff") = 上下書き番号,データサイズ </para>
    ''' <para>上下書き情報 ("10_5(小計)" ) = "0:0:0:12096"(10_5の(小計)行、上書き番号（上）、下書き番号（下）、データサイズ）</para></summary>
    ''' <remarks>選択されたTreeNodeに対しての最大表示件数
    ''' <para>表示個数に応じて繰り返しループ回数が決まる</para></remarks>
    ''' <remarks>called by treeview_RegistNode();
    ''' Called by tvMainTree_NodeMouseClick()</remarks>
    Public m_dicImage As New Dictionary(Of String, Object)
    ''' <summary>選択されたTreeNodeに対しての最大表示件数
    ''' <para>表示個数に応じて繰り返しループ回数が決まる</para></summary>
    ''' <remarks>Called by treeview_RegistNode()
    ''' <para>デフォルトは200件</para></remarks>
    Public m_dicImage_Max As Integer = 200

    ''' <summary>treviewノード選択時に表示させる画像の種類</summary>
    ''' <remarks>Called by GetImagePath</remarks>
    Public m_dicImage_syurui As String = "tif tiff"

    ''' <summary>
    ''' Both control arrays are declared without a size and stay Nothing until something assigns
    ''' them.
    ''' </summary>
    Public allControl() As System.Windows.Forms.Control
    Public allControl_selected() As System.Windows.Forms.Control
    Public m_intEventF As integer

    ''' <summary>リサイズ時にコントロールのサイズを変更するためのサイズ一覧
    ''' <para>key:コントロール名（ハッシュ値）</para>
    ''' <para>item:"top:left:width:kaite" </para>
    ''' <para>can be "top:left:width:kaite" </para>
    ''' </summary>
    ''' <remarks>called by btnSearch(検索ボタン)
    ''' <para>called by frmRelated</para>
    ''' <see cref="Class:ContolSizeClass.control_x"></see>
    ''' <see cref="Function:FX.Common_Functions.PointSize(Me,ByRef dicPointSize)"></see>
    ''' </remarks>
    Public m_dicPointSize As New Dictionary(Of String, String)
    Public m_bolResizeF As Boolean = True
    ''' <summary>
    ''' Needs photodata and 基礎情報 to exist, because only the final element of each indexer chain is
    ''' checked for Nothing. intRecCnt is passed ByRef and is never reset between photos, so record
    ''' numbers run on across photos and their figures. For example, a first photo with two 付加情報
    ''' uses 0 for the photo and 1 and 2 for the figures, and the next photo starts at 3.
    ''' </summary>
    Public Function XmltoStr(ByVal strXmlPath As String) As String()
        Dim nodx_Photo As XmlNode
        Dim xmlDoc As New XmlDocument
        Dim intRecCnt As Integer
        Dim strRec As String = ""
        Dim Photo As String = ""
        Dim Fuka As String = ""
        Dim nod As XmlNode
        xmlDoc = ReadxmlFile(strXmlPath)

        '写真フォルダ名
        '写真
        nod = xmlDoc("photodata")("基礎情報")("写真フォルダ名")
        ' If the folder element is absent, Photo stays empty and every photo path comes out as "/"
        ' plus the file name.
        If Not nod Is Nothing Then Photo = nod.InnerText

        '参考図フォルダ名
        'Shape
        nod = xmlDoc("photodata")("基礎情報")("参考図フォルダ名")
        If Not nod Is Nothing Then Fuka = nod.InnerText

        nod = xmlDoc("photodata")("基礎情報")("適用要領基準")
        If Not nod Is Nothing Then ObraNex.XmlKinshiMojiChikan(nod.InnerText)

        '写真情報　を　strelement　にセット
        nodx_Photo = xmlDoc("photodata")("写真情報")
        intRecCnt = 0
        ' The walk starts at the first 写真情報 and follows its siblings. It stops at the first
        ' sibling with any other name, so a later 写真情報 after a different tag is never read.
        Do Until IsNothing(nodx_Photo)
            If nodx_Photo.Name.Trim <> "写真情報" Then Exit Do

            Dim StrReco As String = ""
            ' A 写真情報 with no children skips PhotoXmlAnalysis, so its number is not used. In
            ' mid-list it still adds an empty element to the result once split, because the
            ' separator is appended before an empty StrReco.
            If nodx_Photo.HasChildNodes Then
                Dim nody As XmlNode = nodx_Photo.FirstChild
                PhotoXmlAnalysis(intRecCnt, Photo, Fuka, StrReco, nody)
            End If

            ' The first record is assigned without a separator so the split array does not start
            ' with an empty element.
            If strRec.Length = 0 Then
                strRec = StrReco
            Else
                strRec = strRec & "[改行]" & vbCr & "[改行]" & StrReco
            End If

            nodx_Photo = nodx_Photo.NextSibling
        Loop

        ' With no records strRec is empty, and VB Split then returns a single-element array
        ' holding an empty string, not an empty array.
        Return Split(strRec, "[改行]" & vbCr & "[改行]")

    End Function


    ''' <summary>
    ''' Builds one photo record in strElement and appends a record for each attached figure. Child
    ''' tags are handled in document order. The header labels use the FileName_Cal, FileNameJ_Cal
    ''' and PhotoTitle values, so those are read only after the loop has gathered every child.
    ''' </summary>
    Private Sub PhotoXmlAnalysis(ByRef intRecCnt As Integer, _
                                 ByVal strPhotoFolder As String, _
                                 ByVal strFukaFolder As String, _
                                 ByRef strElement As String, _
                                 ByVal nodx As XmlNode)

        ' strFuka always keeps one empty slot at its end. Each 付加情報 fills that slot and then grows
        ' the array by one, which is why the figure loop below stops at Count - 2.
        Dim strFuka() As String = {""}
        Dim strKosyuPath As String = ""
        Dim strPhotoPath As String
        Dim strFukaPhotoName As String


        Do Until IsNothing(nodx)
            Select Case nodx.Name
                Case "写真ファイル情報"
                    Photo_SyashinFaile(nodx, strElement)
                Case "撮影工種区分"
                    Photo_Kosyu(strKosyuPath, nodx, strElement)
                Case "付加情報"
                    Dim strElement_Fuka As String = ""
                    Photo_Fuka(nodx, strElement_Fuka)
                    strElement = strElement & strElement_Fuka
                    ' Example: with two 付加情報, strFuka becomes {a, b, ""}, Count is 3, and the loop
                    ' below runs for indices 0 and 1.
                    strFuka(strFuka.Count - 1) = strElement_Fuka
                    ReDim Preserve strFuka(strFuka.Count)
                Case "撮影情報"
                    Photo_Satuei(nodx, strElement)
                Case "代表写真"
                    strElement = strElement & "daihyo=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                Case "提出頻度写真"
                    strElement = strElement & "提出頻度写真=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                Case "施工管理値"
                    strElement = strElement & "施工管理値=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                Case "請負者説明文"
                    strElement = strElement & "請負者説明文=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                Case Else
                    ' An unknown child tag only shows a message box; parsing carries on with the
                    ' next sibling and the tag's data is dropped.
                    MessageBox.Show("予期しないノード" & nodx.Name & "があります")
            End Select
            nodx = nodx.NextSibling
        Loop
        strPhotoPath = strPhotoFolder & "/" & dalviLin.PrmGet(strElement, "FileName_Cal")

        ' Record layout is number, a comma, "file(Japanese name):file(title):classification path:"
        ' and then the collected pairs. Example: number 0, file P1.JPG, Japanese name 写真1, title T
        ' gives "0,P1.JPG(写真1):P1.JPG(T):path:...". ID repeats the number, filesize is a
        ' placeholder text, and the last pair データ区分 has no trailing semicolon.
        strElement = intRecCnt & "," & _
                     dalviLin.PrmGet(strElement, "FileName_Cal") & "(" & dalviLin.PrmGet(strElement, "FileNameJ_Cal") & "):" & dalviLin.PrmGet(strElement, "FileName_Cal") & "(" & dalviLin.PrmGet(strElement, "PhotoTitle") & "):" & _
                     strKosyuPath & ":" & _
                     strElement & _
                     "filepath=" & strPhotoPath & ";" & _
                     "filesize=未取得;" & _
                     "ID=" & intRecCnt & ";" & _
                     "check=false;" & _
                     "データ区分=Cals写真"             '取得時"0"
        intRecCnt += 1
        '参考図タイトル用変数
        strFukaPhotoName = strKosyuPath & "/" & dalviLin.PrmGet(strElement, "FileName_Cal") & "(" & dalviLin.PrmGet(strElement, "PhotoTitle") & ")参考図"

        ' Each figure's third label is the parent photo's path plus "/file(title)参考図", so figure
        ' records sit one level below their photo in the same path scheme.
        For i As Integer = 0 To strFuka.Count - 2
            strPhotoPath = strFukaFolder & "/" & dalviLin.PrmGet(strFuka(i), "FukaFname")
            Dim strTemp As String = _
                dalviLin.PrmGet(strFuka(i), "FukaFname") & "(" & dalviLin.PrmGet(strFuka(i), "FukaFnameJ") & "):" & _
                dalviLin.PrmGet(strFuka(i), "FukaFname") & "(" & dalviLin.PrmGet(strFuka(i), "FukaTitle") & "):" & _
                strFukaPhotoName & ":" & _
                strFuka(i) & _
                "filepath=" & strPhotoPath & ";" & _
                "filesize=未取得;" & _
                "参考図=1;" & _
                "ID=" & intRecCnt & ";" & _
                "check=false;" & _
                "データ区分=Cals写真_参考図"      '取得時"0"

            ' Figure records are appended to strElement with the same separator the caller splits
            ' on, so one call can return several records. Each figure takes the next intRecCnt,
            ' which the caller sees through ByRef.
            strElement = strElement & "[改行]" & vbCr & "[改行]" & intRecCnt & "," & strTemp
            intRecCnt = intRecCnt + 1
        Next
    End Sub
    ''' <summary>
    ''' Maps the photo-file child tags to the keys シリアル番号, FileName_Cal, FileNameJ_Cal and
    ''' PhotoMedia. DisplayTree is called for every child, including ones with unknown names.
    ''' </summary>
    Private Sub Photo_SyashinFaile(ByVal nodx As XmlNode, ByRef strElement As String)

        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
            Do Until IsNothing(nodx)
                Select Case nodx.Name
                    Case "シリアル番号"
                        strElement = strElement & "シリアル番号=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "写真ファイル名"
                        strElement = strElement & "FileName_Cal=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "写真ファイル日本語名"
                        strElement = strElement & "FileNameJ_Cal=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "メディア番号"
                        strElement = strElement & "PhotoMedia=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case Else
                        MessageBox.Show("予期しないノード" & nodx.Name & "があります")
                End Select
                DisplayTree(nodx)
                nodx = nodx.NextSibling
            Loop
        End If
    End Sub


    ''' <summary>1,*, 撮影工種区分の配下Nod処理</summary>
    Private Sub Photo_Kosyu(ByRef strPath As String,
                            ByVal nodx As XmlNode,
                            ByRef strElement As String)
        ' The order of strKbnName sets the order of the path levels, and strKbnData keeps the
        ' value found for each level by the same index.
        Dim strKbnName() As String = {"写真-大分類", "写真区分", "工種", "種別", "細別"}
        Dim strKbnData() As String = {"", "", "", "", ""}

        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
            Do Until IsNothing(nodx)
                Select Case nodx.Name
                    Case strKbnName(0)
                        '大分類
                        strElement = strElement & strKbnName(0) & "=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                        strKbnData(0) = obraNex.XmlKinshiMojiChikan(nodx.InnerText)
                    Case strKbnName(1)
                        '写真区分
                        strElement = strElement & strKbnName(1) & "=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                        strKbnData(1) = obraNex.XmlKinshiMojiChikan(nodx.InnerText)
                    Case strKbnName(2)
                        '工種
                        strElement = strElement & strKbnName(2) & "=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                        strKbnData(2) = obraNex.XmlKinshiMojiChikan(nodx.InnerText)
                    Case strKbnName(3)
                        '種別
                        strElement = strElement & strKbnName(3) & "=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                        strKbnData(3) = obraNex.XmlKinshiMojiChikan(nodx.InnerText)
                    Case strKbnName(4)
                        '細別
                        strElement = strElement & strKbnName(4) & "=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                        strKbnData(4) = obraNex.XmlKinshiMojiChikan(nodx.InnerText)
                    Case "写真タイトル"
                        strElement = strElement & "PhotoTitle" & "=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "工種区分予備"
                        strElement = strElement & "工種区分予備=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case Else
                        MessageBox.Show("予期しないノード" & nodx.Name & "があります")
                End Select
                nodx = nodx.NextSibling
            Loop
        End If

        ' Empty levels take the value of the level above, so the path always has five segments.
        ' Example: 大分類 A, 写真区分 empty, 工種 C, 種別 and 細別 empty gives "A/A/C/C/C". With no 大分類 at all,
        ' the path starts with 未設定 and that value is repeated downwards.
        If strKbnData(0) = "" Then
            strKbnData(0) = "未設定"
        End If
        strPath = strKbnData(0)
        For i As Integer = 1 To strKbnData.Count - 1
            If strKbnData(i) = "" Then
                If strKbnData(i - 1) = "" Then
                    strKbnData(i - 1) = "未設定"
                End If
                strKbnData(i) = strKbnData(i - 1)
            End If
            strPath = strPath & "/" & strKbnData(i)
        Next
    End Sub
    ''' <summary>
    ''' Figure values go into a separate string because the caller both appends it to the photo
    ''' record and keeps it as the body of the figure's own record.
    ''' </summary>
    Private Sub Photo_Fuka(ByVal nodx As XmlNode, ByRef strElement_Fuka As String)
        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild

            Do Until IsNothing(nodx)
                Select Case nodx.Name
                    Case "参考図ファイル名"
                        strElement_Fuka = strElement_Fuka & "FukaFname=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "参考図ファイル日本語名"
                        strElement_Fuka = strElement_Fuka & "FukaFnameJ=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "参考図タイトル"
                        strElement_Fuka = strElement_Fuka & "FukaTitle=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "付加情報予備"
                        strElement_Fuka = strElement_Fuka & "付加情報予備=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case Else
                        MessageBox.Show("予期しないノード" & nodx.Name & "があります")
                End Select
                nodx = nodx.NextSibling
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Appends 撮影箇所 and 撮影年月日 to the record; any other child only triggers the message box.
    ''' </summary>
    Private Sub Photo_Satuei(ByVal nodx As XmlNode, ByRef strElement As String)

        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
            Do Until IsNothing(nodx)
                Select Case nodx.Name
                    Case "撮影箇所"
                        strElement = strElement & "撮影箇所=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case "撮影年月日"
                        strElement = strElement & "撮影年月日=" & obraNex.XmlKinshiMojiChikan(nodx.InnerText) & ";"
                    Case Else
                        MessageBox.Show("予期しないノード" & nodx.Name & "があります")
                End Select
                nodx = nodx.NextSibling
            Loop
        End If
    End Sub


#Region "-----FX_Xml-----"
    ''' <summary>Xmlファイルを読み、配列にして返す</summary>
    ''' <param name="strXmlPath">xmlファイルパス</param>
    ''' <returns>XmlファイルからStrに変換したデータ配列</returns>
    Public Function Xml_FX_toStr(ByVal strXmlPath As String) As String()
        Dim xmlDoc As New XmlDocument
        Dim strRec As String = ""
        Dim nodx As XmlNode

        xmlDoc = ReadxmlFile(strXmlPath)

        '写真に関しては、xmlDoc("root")("写真body")("写真階層")　の直下には、
        '写真タグしか存在しない。
        Dim nodx_Photo As XmlNode = xmlDoc("root")("写真body")("写真階層")
        ' Starts at the first 写真階層 under 写真body and walks all of its siblings without checking
        ' their names. Records from every level are collected into strRec through the ByRef
        ' argument.
        Do Until IsNothing(nodx_Photo)
            If nodx_Photo.HasChildNodes Then
                nodx = nodx_Photo.FirstChild
                Photo_FX_XmlAnalysis(strRec, nodx)
            End If
            nodx_Photo = nodx_Photo.NextSibling
        Loop

        '図面に関しては、xmlDoc("root")("図面body")("図面階層")　の直下には、
        '図面"フォルダネーム名"タグしか存在しない。
        Dim nodx_Zumen As XmlNode = xmlDoc("root")("図面body")("図面階層")
        Do Until IsNothing(nodx_Zumen)
            If nodx_Zumen.HasChildNodes Then
                nodx = nodx_Zumen.FirstChild
                ' The first child of each 図面階層 is cast to XmlElement, and its name attribute forms
                ' the "図面/..." label that is passed with it.
                Dim element As XmlElement = nodx
                Dim strZumen As String = "図面/" & skWinConXml.GetXmlAttrbute(element, "name")
                Zumen_FX_XmlAnalysis(strRec, nodx, strZumen)
            End If
            nodx_Zumen = nodx_Zumen.NextSibling
        Loop
        Return Split(strRec, "[改行]" & vbCr & "[改行]")
    End Function


    ''' <summary>Xmlファイル（拡張子xml）を解析する関数</summary>
    ''' <param name="strElements">データ格納変数アドレス渡し</param>
    ''' <param name="nodx">書かれている項目名</param>
    Private Sub Photo_FX_XmlAnalysis(ByRef strElements As String, ByVal nodx As XmlNode)
        ' intrecCnt is local, so it starts at 0 on every call, including each recursive call for a
        ' nested 写真階層.
        Dim intrecCnt As Integer
        If nodx.HasChildNodes Then
            nodx = nodx.FirstChild
Photo_Retry:
            Do Until IsNothing(nodx)
                ' Only the text before the first space in the tag name is compared.
                Dim wName As String = Split(nodx.Name.Trim, " ")(0).Trim

                Select Case wName
                    Case "写真データ"
                        Dim strELement As String = ""
                        ' Each 写真データ is built into a fresh string and then appended with the
                        ' shared separator. As in XmltoStr, the first record is stored without a
                        ' leading separator.
                        Photo_FX_Node(nodx, strELement, intrecCnt)
                        If strElements.Length = 0 Then
                            strElements = strELement
                        Else
                            strElements = strElements & "[改行]" & vbCr & "[改行]" & strELement
                        End If
                        nodx = nodx.NextSibling
                        ' Jumping to the label re-enters the Do test with the next sibling, just
                        ' as a normal loop pass would.
                        GoTo Photo_Retry
                    ' After a nested level is parsed, reading goes on with the siblings
                    ' after the nested 写真階層.
                    Case "写真階層"
                        ' The recursive call appends the nested level's records to the same
                        ' strElements, so records keep document order across levels.
                        Photo_FX_XmlAnalysis(strElements, nodx)
                        nodx = nodx.NextSibling
                    ' Tags other than 写真データ and 写真階層 are skipped without a message.
                    Case Else
                        nodx = nodx.NextSibling
                End Select
            Loop
        End If
    End Sub


#End Region

End Class
