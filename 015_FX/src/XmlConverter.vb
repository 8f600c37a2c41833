' Builds an XDocument from the tables of a DataSet, following an XML definition that is embedded
' as a resource in the running assembly. DataToXML loads the definition through loadXMLDefinition
' and creates the root element. It then walks each defined table row by row, creating group,
' record and object elements, and LookUpParent attaches each one to a parent found by searching
' the tree built so far. The helpers share class fields: DataToXML must set ds, ns and dr (the
' current row) before GetFieldContents, AddProperty, AddElement or CheckCanUse read them.
' RootElement is both the result and the search space for parents.
Imports FX
Imports System.IO
Imports System.Reflection
Imports System.Text

Imports FenleTra.Common
Imports FenleTra.Win
Imports LORSANIA.Definitions
Imports FenleTra.Win.SkBindableDatas


Friend Class XmlConverter
    Public StrSystemID As String
    ''' <summary>
    ''' Used only to read the type parameter from dicPrm in DataToXML.
    ''' </summary>
    Public cls_DicSyori As New FenleTra.Common.Dictionary
    ''' <summary>
    ''' Second part of the resource name; set on each DataToXML call.
    ''' </summary>
    Public StrDataType As String

    ''' <summary>
    ''' The DataSet being converted, kept so GetFieldContents can resolve "Table.Field" references.
    ''' </summary>
    Protected ds As DataSet
    Protected dt As DataTable
    ''' <summary>
    ''' Current row of the table loop; GetFieldContents reads plain field names from it, so helpers
    ''' that read fields must run inside that loop.
    ''' </summary>
    Protected dr As System.Data.DataRow

    ''' <summary>
    ''' Root of the output tree; LookUpParent searches its descendants and falls back to it when
    ''' nothing matches.
    ''' </summary>
    Protected RootElement As FXElement
    ''' <summary>
    ''' Namespace from the definition, applied to every element created here but not to attributes.
    ''' </summary>
    Protected ns As XNamespace


#Region "初期設定"
    ''' <summary>
    ''' systemID becomes the first part of the definition's resource name.
    ''' </summary>
    Public Sub New( _
                    ByVal systemID As String _
                    )
        MyBase.New()
        StrSystemID = systemID
    End Sub

#End Region

#Region "共通関数"
    ''' <summary>
    ''' Returns True and sets XmlD on success. It returns False after showing a message when the
    ''' definition, namespace, root or a named table is missing, or when any exception is caught; in
    ''' that case XmlD keeps its old value.
    ''' </summary>
    Public Function DataToXML( _
                            ByRef XmlD As XDocument, _
                            ByVal dataset As DataSet, _
                            ByVal dicPrm As Dictionary(Of String, Object)) As Boolean
        Dim result As Boolean
        Try
            ds = dataset
            ' Resource name is "LORSANIA." & systemID & "to" & type; with systemID "A1" and type
            ' "B", the resource is "LORSANIA.A1toB.xml".
            StrDataType = Me.cls_DicSyori.ValueGet(dicPrm, "XMLタイプ", "LORSANIA")

            ' Embedded resource name, for example "LORSANIA." & systemID & "to" & type & ".xml".
            Dim definitions As XDocument = loadXMLDefinition("LORSANIA." & StrSystemID & "to" & StrDataType)
            ' loadXMLDefinition returns an empty XDocument on failure, whose string form is empty,
            ' so this detects a missing or unreadable definition.
            If definitions.Document.ToString = "" Then Return False

            'ネームスペースの読込
            Select Case definitions.Descendants("ネームスペース").Select(Function(element) element).Count
                ' A namespace is required because every element and LookUpParent search is built
                ' from ns + name.
                Case 0
                    MsgBox("ネームスペースが定義されていません")
                    Return False
                Case 1
                    ns = definitions.Descendants("ネームスペース").Select(Function(element) element)(0).Value
                ' With several namespaces defined, the user is warned but conversion continues
                ' with the first one.
                Case Else
                    MsgBox("ネームスペースが複数設定されています。確認してください")
                    ns = definitions.Descendants("ネームスペース").Select(Function(element) element)(0).Value
            End Select

            'ルート要素の読込
            Select Case definitions.Descendants("ルート").Select(Function(element) element).Count
                Case 0
                    MsgBox("ルートが定義されていません")
                    Return False
                Case 1
                    ' The root's name comes from the 名前 attribute of the ルート definition.
                    RootElement = New FXElement(ns, definitions.Descendants("ルート").Select(Function(element) element)(0).Attribute("名前").Value)
                    ' Descendants searches all depths, so 属性 and 要素 definitions nested anywhere
                    ' under the root definition are applied here.
                    AddProperty(RootElement, definitions.Descendants("ルート").Select(Function(element) element)(0), 0)
                    AddElement(RootElement, definitions.Descendants("ルート").Select(Function(element) element)(0), 0)
                ' With several roots, only the first root's name is used and its attributes and
                ' child elements are not added.
                Case Else
                    MsgBox("ルートが複数設定されています。確認してください")
                    RootElement = New FXElement(ns, definitions.Descendants("ルート").Select(Function(element) element)(0).Attribute("名前").Value)
            End Select

            'テーブル読込ループ
            For Each tableDefinition As XElement In definitions.Descendants("テーブル").OrderBy(Function(tableorder) Integer.Parse(tableorder.Attribute("順位").Value))
                ' Tables are processed in ascending 順位 order, so elements from earlier tables
                ' already exist when later tables look up their parents.
                Dim StrTableName As String = tableDefinition.Attribute("テーブル").Value
                Try
                    ' A missing table makes the whole conversion fail rather than being skipped.
                    dt = ds.Tables(StrTableName)
                    If dt Is Nothing Then
                        MsgBox("指定されたテーブル(" & StrTableName & ")が見当たりません")
                        Return False
                    End If
                Catch ex As System.NullReferenceException
                    MsgBox("指定されたテーブル(" & StrTableName & ")が見当たりません")
                    Return False
                End Try

                ' A table with no 出力名称 produces no wrapper element, but its groups, records and
                ' objects are still generated.
                Dim tableValid As Boolean = True

                Select Case tableDefinition.Descendants("出力名称").Select(Function(element) element).Count
                    Case 0
                        tableValid = False
                    ' Duplicate 出力名称 definitions only produce a warning; the first one is used
                    ' below.
                    Case Is >= 2
                        MsgBox("テーブル（" & StrTableName & ")の出力名称の定義が複数あります。確認してください")
                End Select
                If tableValid Then
                    Dim StrTable As String = tableDefinition.Descendants("出力名称").Select(Function(element) element)(0).Attribute("名前").Value
                    Dim e As New FXElement(ns, StrTable)
                    AddProperty(e, tableDefinition.Descendants("出力名称").Select(Function(element) element)(0), 0)
                    ' The wrapper element is not kept in a variable; later definitions reach it
                    ' only through LookUpParent by name.
                    RootElement.Add(e)
                End If

                ' These queries are lazy and are evaluated again for every row.
                Dim groupDefinitions = tableDefinition.Descendants("グループ").Select(Function(group) group)
                Dim recordDefinitions = tableDefinition.Descendants("レコード").Select(Function(record) record)
                Dim objectDefinitions = tableDefinition.Descendants("オブジェクト").Select(Function(obj) obj)

                For Each loopRecord As System.Data.DataRow In dt.AsEnumerable
                    ' Sets the shared current row before any helper reads fields.
                    dr = loopRecord

                    '値のないグループも生成
                    For Each groupDefinition In groupDefinitions
                        ' A group is created for every row that passes its conditions, even if it
                        ' gets no values.
                        If Me.CheckCanUse(groupDefinition) Then
                            Dim group As New FXElement(ns, groupDefinition.Attribute("名前").Value)
                            ' Groups carry only ID2 and Kubun, so parent patterns that compare ID
                            ' or ParentID never match them.
                            group.ID2 = "" & dr("ID2")
                            group.Kubun = "" & dr("Kubun")
                            AddProperty(group, groupDefinition, 0)
                            AddElement(group, groupDefinition, 0)
                            ' No ids are passed, so patterns that filter by id compare against
                            ' "0".
                            Dim parent As FXElement = LookUpParent(groupDefinition)
                            parent.Add(group)
                        End If
                    Next
                    'レコードの加算
                    For Each recordDefinition In recordDefinitions
                        If CheckCanUse(recordDefinition) Then
                            Dim r As New FXElement(ns, recordDefinition.Attribute("名前").Value)
                            ' ID and ID2 both hold the row's ID1 column; the ID2 column is used
                            ' only for groups.
                            r.ID = "" & dr("ID1")
                            r.ID2 = "" & dr("ID1")
                            r.ParentID = "" & dr("ParentID")
                            r.Line = "" & dr("Line")
                            r.Kubun = "" & dr("Kubun")

                            AddProperty(r, recordDefinition, 0)
                            AddElement(r, recordDefinition, 0)
                            ' The row's ParentID is passed as id, ID1 as id2 and Kubun as kubun;
                            ' for example, pattern 親ID finds an element whose ID equals this row's
                            ' ParentID.
                            Dim parent As FXElement = LookUpParent(recordDefinition, r.ParentID, r.ID2, r.Kubun)
                            parent.Add(r)
                        End If
                    Next

                    'オブジェクトの加算
                    For Each objectDefinition In objectDefinitions
                        If CheckCanUse(objectDefinition) Then
                            ' The parent is looked up with the same row values as a record, before
                            ' any object element exists.
                            Dim x As FXElement = LookUpParent(objectDefinition, "" & dr("ParentID"), "" & dr("ID1"), "" & dr("Kubun"))
                            Dim o As FXElement

                            ' An empty 名前 means the text is written straight into the parent
                            ' instead of a new child element.
                            If Not objectDefinition.Attribute("名前").Value = "" Then
                                o = New FXElement(ns, objectDefinition.Attribute("名前").Value)
                                o.ID = "" & dr("ID1")
                                o.ID2 = "" & dr("ID1")
                                o.ParentID = "" & dr("ParentID")
                                o.Line = "" & dr("Line")
                                o.Kubun = "" & dr("Kubun")
                                x.Add(o)
                            Else

                                o = x
                            End If

                            ' Object text is not passed through changeFieldContents, unlike
                            ' attribute and element values.
                            Dim contents As String = GetFieldContents(objectDefinition, 0)

                            ' Adding a string appends a text node, so several objects aimed at the
                            ' same parent have their texts joined.
                            o.Add(contents)

                        End If


                    Next
                Next
            Next

            ' Version and encoding are copied from the definition's own XML declaration;
            ' standalone is always "yes".
            XmlD = New XDocument( _
                                            (New XDeclaration(definitions.Declaration.Version.ToString, definitions.Declaration.Encoding.ToString, "yes")), _
                                            New Object() {RootElement})

            result = True
        Catch ex As System.NullReferenceException
            MsgBox(ex.Message)
            result = False
        Catch ex As Exception
            MsgBox(ex.Message)
            result = False
        End Try

        Return result
    End Function

#End Region

    ''' <summary>
    ''' Returns the parsed definition, or an empty XDocument after a message if the resource is
    ''' absent or its text cannot be read.
    ''' </summary>
    Public Function loadXMLDefinition(ByVal definitionName As String) As XDocument
        Dim definitions As New XDocument
        ' Callers pass the name without extension.
        definitionName = definitionName + ".xml"
        Dim assm = Assembly.GetExecutingAssembly()
        If assm.GetManifestResourceStream(definitionName) Is Nothing Then
            MsgBox("XML定義ファイルがありません", MsgBoxStyle.Exclamation)
            Return definitions
        End If

        Dim sm As Stream = assm.GetManifestResourceStream(definitionName)
        Dim bn As New System.IO.BinaryReader(sm)
        ' The whole resource is read into memory so SkFile.GetCode can choose its encoding from
        ' the raw bytes.
        Dim dt() As Byte = bn.ReadBytes(CInt(bn.BaseStream.Length))
        bn.Close()

        Dim cs As Encoding = (New FenleTra.Common.SkFile.SkFile).GetCode(dt)

        ' A fresh resource stream is opened because the first one was closed together with the
        ' BinaryReader.
        Dim sr As New StreamReader(assm.GetManifestResourceStream(definitionName), Encoding.GetEncoding(cs.CodePage))

        Dim contents As String
        Try
            contents = sr.ReadToEnd()
        Catch ex As ArgumentException
            sr.Close()
            MsgBox("XML定義ファイルがありません", MsgBoxStyle.Exclamation)
            Return definitions
        End Try
        sr.Close()
        ' Malformed XML is not caught here; the exception reaches DataToXML's handler.
        definitions = XDocument.Parse(contents)
        Return definitions
    End Function

#Region "軽減用関数"
    ''' <summary>
    ''' Adds one XML attribute per 属性 definition under definition, ordered by 順位; each value is read
    ''' by GetFieldContents and then mapped by changeFieldContents. The result is always True.
    ''' </summary>
    Protected Function AddProperty( _
                                ByRef parentElement As FXElement, _
                                ByVal definition As XElement, _
                                ByVal number As Integer) As Boolean

        ' Every 属性 must have an integer 順位, or Integer.Parse throws and ends the conversion.
        For Each propertyDefinition As XElement In definition.Descendants("属性").OrderBy(Function(attr) Integer.Parse(attr.Attribute("順位").Value))
            Dim name As String = propertyDefinition.Attribute("名前").Value
            Dim value As String = GetFieldContents(propertyDefinition, number)
            value = changeFieldContents(propertyDefinition, value)
            parentElement.Add(New XAttribute(name, value))
        Next
        Return True
    End Function

    ''' <summary>
    ''' Like AddProperty, but creates namespaced child elements and skips any 要素 whose conditions
    ''' fail in CheckCanUse.
    ''' </summary>
    Protected Function AddElement( _
                                ByRef parentElement As FXElement, _
                                ByVal definition As XElement, _
                                ByVal number As Integer) As Boolean

        For Each elementDefinition As XElement In definition.Descendants("要素").OrderBy(Function(elem) Integer.Parse(elem.Attribute("順位").Value))
            If CheckCanUse(elementDefinition) Then
                Dim name As String = elementDefinition.Attribute("名前").Value
                Dim value As String = GetFieldContents(elementDefinition, number)
                value = changeFieldContents(elementDefinition, value)
                parentElement.Add(New XElement(ns + name, value))
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Joins the values of the 参照フィールド children of definition in 順位 order, cleans whitespace, and
    ''' cuts the text at the first zero byte of its Shift-JIS form.
    ''' </summary>
    Protected Function GetFieldContents( _
                                   ByVal definition As XElement, ByVal number As Integer) As String
        Dim contents As String = ""

        ' Elements looks only at direct children, unlike the Descendants used by AddProperty and
        ' AddElement.
        Dim fieldDefinitons = definition.Elements("参照フィールド").OrderBy(Function(field) Integer.Parse(field.Attribute("順位").Value))
        Dim returnContent As String = ""
        Dim resultContent As String = ""
        Try
            For Each d As XElement In fieldDefinitons
                returnContent = d.Value
                ' "T.Code" reads column Code from row number of table T; a plain name such as
                ' "Code" reads the current row dr. Every call in this class passes 0, so table
                ' references always read the first row.
                If returnContent.Contains(".") Then
                    '参照テーブル・フィールドによる取得
                    Dim refTable As String = returnContent.Remove(returnContent.IndexOf("."))
                    ' Only the first dot splits the reference; the rest of the text becomes the
                    ' field name.
                    Dim refField As String = returnContent.Substring(returnContent.IndexOf(".") + 1)
                    resultContent &= ds.Tables(refTable).Rows(number).Item(refField)
                Else
                    resultContent &= dr.Item(returnContent)
                End If

            Next

        Catch ex As ArgumentException
            ' On a missing column, the text joined so far is kept and later fields are skipped.
            MsgBox(returnContent & "フィールドが見つかりません。定義を確認してください")
        End Try

        contents = resultContent
        '置換処理

        '' ============================ ''
        '' =         削除処理           = ''
        '' ============================ ''
        contents = contents.Replace(vbCrLf, " ")
        'ターゲット文字「\r」  :キャリッジリターン（CR）
        'ターゲット文字「\n」  :改行（LF)
        'ターゲット文字「\t」　 ：水平タブ（tab）
        Try
            ' After CR, LF and tab become spaces, the two mark characters below are replaced by
            ' the plain "~" and "_"; any error in this block is ignored.
            If contents.Contains(vbCr) = True Then contents = contents.Replace(vbCr, " ")
            If contents.Contains(vbLf) = True Then contents = contents.Replace(vbLf, " ")
            If contents.Contains(vbTab) = True Then contents = contents.Replace(vbTab, " ")

            ''全角"~"を半角"~"へ
            If contents.Contains("̃") = True Then contents = contents.Replace("̃", "~")
            ''全角"_"を半角"_"へ
            If contents.Contains("̲") = True Then contents = contents.Replace("̲", "_")
        Catch ex As Exception

        End Try

        ' Used only for the zero-byte cut below; the returned text is not otherwise re-encoded.
        Dim TARGET_ENCODE_NAME_001 As String = "Shift-JIS" 'ターゲットエンコード名

        Dim sb() As Byte  '変換前バイト配列

        'エンコード作成（エンコード名の指定）
        Dim oTargetEncode As Encoding = Encoding.GetEncoding(TARGET_ENCODE_NAME_001)
        '変換前バイト配列に変換（指定したエンコードの情報をもとに変換）
        Try
            sb = oTargetEncode.GetBytes(contents)

            ' For example, "AB" & Chr(0) & "C" becomes "AB". Without a zero byte, the original
            ' string is returned unchanged.
            If sb.Length > 0 AndAlso sb.Contains(CByte(0)) Then
                Dim NonPaddedLength = Array.IndexOf(sb, CByte(0))
                contents = oTargetEncode.GetString(sb, 0, NonPaddedLength)
            End If
        Catch ex As Exception
            '文字コードエラー
        End Try

        Return contents
    End Function

    ''' <summary>
    ''' Maps a value through the 変換 definitions: the first 検索文字 that the value matches with Like
    ''' decides the result.
    ''' </summary>
    Protected Function changeFieldContents(ByVal definition As XElement, ByVal fieldContents As String) As String

        For Each convertDefinition As XElement In definition.Descendants("変換").Select(Function(keyelement) keyelement).ToList
            Dim key As String = convertDefinition.Attribute("検索文字").Value
            Dim kawaru As String = convertDefinition.Attribute("置換文字").Value
            ' Like treats the key as a pattern, so "1*" matches "123", and the value becomes the
            ' 置換文字.
            If fieldContents Like key Then
                Return kawaru
            End If
        Next

        'コードに存在しないならテキストのまま返す
        Return fieldContents


    End Function

    ''' <summary>
    ''' Returns True when definition has no 条件 children; otherwise each condition's field text is
    ''' compared with its 比較文字列 keys.
    ''' </summary>
    Protected Function CheckCanUse( _
                                    ByVal definition As XElement) As Boolean
        Dim checkOK As Boolean = False
        Select Case definition.Elements("条件").Select(Function(checkPoint) checkPoint).Count

            Case 0
                Return True
            Case Else
                For Each checkDefinition As XElement In definition.Elements("条件").Select(Function(checkPoint) checkPoint)
                    Dim checkContents As String = GetFieldContents(checkDefinition, 0)
                    ' A condition with no keys only shows a warning and leaves checkOK as it was.
                    Select Case checkDefinition.Elements("比較文字列").Select(Function(keyElement) keyElement.Value).Count
                        Case 0
                            MsgBox("比較文字列が設定されていない条件があります", MsgBoxStyle.Exclamation)
                        Case Else
                            For Each key As String In checkDefinition.Elements("比較文字列").Select(Function(keyElement) keyElement.Value)
                                '内容を確認し、該当しなければ、checkOK=false
                                If key.StartsWith("!=") Then
                                    ' A key starting with "!=" is a negative test; all "!="
                                    ' occurrences are removed, and "''" stands for the empty
                                    ' string.
                                    key = key.Replace("!=", "")
                                    If key = "''" Then key = ""
                                    ' A match on a negative key rejects the definition at once.
                                    If checkContents Like key Then
                                        checkOK = False
                                        Return checkOK
                                    Else
                                        checkOK = True
                                    End If

                                Else
                                    ' A match on a positive key accepts the definition at once,
                                    ' without checking later keys or conditions.
                                    If checkContents Like key Then
                                        checkOK = True
                                        Return checkOK
                                    Else
                                        checkOK = False

                                    End If
                                End If
                            Next
                    End Select
                Next
                ' With no early return, the last key checked decides. For keys "A*" then "!=B",
                ' the text "C" gives True, while "B" returns False at the negative key.
                Return checkOK
        End Select


    End Function

    ''' <summary>
    ''' Finds the parent for a new element from the つなぎ先 definitions in 順位 order. For each one, it
    ''' searches RootElement's descendants with that name for a match on the given pattern. The
    ''' first match in document order is returned; if no definition finds one, RootElement itself is
    ''' returned.
    ''' </summary>
    Protected Function LookUpParent(ByVal definition As XElement, Optional ByVal id As String = "0", Optional ByVal id2 As String = "0",
                               Optional ByVal kubun As String = "0") As FXElement

        For Each parentDefinition As XElement In definition.Descendants("つなぎ先").OrderBy(Function(parent) Integer.Parse(parent.Attribute("順位").Value))
            Dim elementName As String = parentDefinition.Attribute("名前").Value
            Dim criteria As String = parentDefinition.Attribute("パターン").Value
            Dim parentCandidates As IEnumerable(Of FXElement)
            ' The pattern names below select which of ID, ID2, ParentID and Kubun on the candidate
            ' must equal the arguments.
            Select Case criteria
                Case "ID無視"
                    parentCandidates = RootElement.Descendants(ns + elementName).Select(Function(element) CType(element, FXElement))
                Case "親ID"
                    parentCandidates = RootElement.Descendants(ns + elementName).Select(Function(element) CType(element, FXElement)).Where(Function(element) element.ID = id)
                Case "ID2のみ"
                    parentCandidates = RootElement.Descendants(ns + elementName).Select(Function(element) CType(element, FXElement)).Where(Function(element) element.ID2 = id2)
                Case "区分のみ"
                    parentCandidates = RootElement.Descendants(ns + elementName).Select(Function(element) CType(element, FXElement)).Where(Function(element) element.Kubun = kubun)
                Case "同じID2の親ID"
                    ' Here id2 is compared with the candidate's ParentID, not its ID2.
                    parentCandidates = RootElement.Descendants(ns + elementName).Select(Function(element) CType(element, FXElement)).Where(Function(element) element.ID = id And element.ParentID = id2)
                Case "同じ区分の親ID"
                    parentCandidates = RootElement.Descendants(ns + elementName).Select(Function(element) CType(element, FXElement)).Where(Function(element) element.ID = id And element.Kubun = kubun)
                Case "同じID2同じ区分の親ID"
                    parentCandidates = RootElement.Descendants(ns + elementName).Select(Function(element) CType(element, FXElement)).Where(Function(element) element.ID = id And element.ParentID = id2 And element.Kubun = kubun)
                ' An unknown pattern stops the search and attaches to the root.
                Case Else
                    MsgBox("予期しないselect文です LookUpParent - " & criteria & vbCrLf & definition.ToString, MsgBoxStyle.Exclamation)
                    Return RootElement
            End Select
            ' Count runs the lazy query over the tree as it exists now, so only elements added
            ' before this call can be chosen.
            If Not parentCandidates.Count = 0 Then
                Return parentCandidates(0)
            End If
        Next

        Return RootElement
    End Function

#End Region

End Class

