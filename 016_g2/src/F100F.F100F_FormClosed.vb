' Saves this form's layout and releases its Excel automation objects when the form closes, and
' forwards edits from the form's date, masked-text, numeric and text controls to shared helpers.
' The close handler first records window bounds, the column widths and view positions of four
' Spread grids, and three splitter distances in My.Settings. It then saves the settings and shuts
' down the workbook, workbooks and application objects in that order. Each input handler reads the
' sender's Tag as an integer key and calls Change only after blnShown is True. The numeric
' controls share blnNumUD and NumUD to decide when and for which control Load_Calc opens.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Partial Friend Class F100F
    Inherits System.Windows.Forms.Form

#Region "　変数定義　"
    '####################################################
    '###  変数定義
    '####################################################

    '----- 変数定義 -----
    '### Excel Set ###

    '### Spread ###

    '### ID ###

    '### Shown ###

    '### 初期化 ###

    '### コントロール ###

#End Region


#Region "　フォームイベント　"
    '####################################################
    '###　フォームイベント　F100F
    '####################################################

#Region "　Load　"
    '----- F100 1_Closed -----
    Private Sub F100F_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '----- 変数宣言 -----
        Dim i As Integer

        '----- Form状態 -----
        If Me.WindowState = FormWindowState.Normal Then
            ' Location and Size are stored only in the Normal state, so closing while maximized or
            ' minimized keeps the last restored bounds; WindowState itself is stored in every
            ' case.
            My.Settings.F100F_Location = Me.Location
            My.Settings.F100F_Size = Me.Size
        End If
        My.Settings.F100F_WindowState = Me.WindowState

        '----- Fpspread幅 -----
        Dim blnFound As Boolean
        ' The stored layout is a tree F100F > Spread-100 > Spread1, Spread2, Spread3, Spread5,
        ' each holding a WidthN and ViewN pair per model column N; for example, model column 3
        ' that is 80 wide and shown at view position 1 becomes
        ' <Width3>80</Width3><View3>1</View3>.
        Dim objXML As Xml.XmlDocument
        Dim objElement As Xml.XmlElement
        Dim objTempElement As Xml.XmlElement
        Dim objDeclaration As Xml.XmlDeclaration
        Dim oRoot As Xml.XmlNode

        '### User毎にxml保存 ###
        objXML = My.Settings.F100F_FpSpread_Columns
        'インスタンス作成
        If (IsNothing(objXML)) Then
            ' No layout is stored yet for this user, so the whole document is built from the
            ' current grids and assigned to the setting at the end of this branch.
            objXML = New Xml.XmlDocument
            'XMLの宣言を作成
            objDeclaration = objXML.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            ' The declaration is appended before the root element so that it is the document's
            ' first child.
            objXML.AppendChild(objDeclaration)

            'ルートノードの作成
            oRoot = objXML.CreateElement("F100F")
            objXML.AppendChild(oRoot)

            '### Spread-100 ###
            Dim objSpread100 As Xml.XmlElement = objXML.CreateElement("Spread-100")
            oRoot.AppendChild(objSpread100)
            '### Spread1 ###
            'object作成
            objTempElement = objXML.CreateElement("Spread1")
            'Spread-100へ子要素として追加
            objSpread100.AppendChild(objTempElement)
            'reader列 幅
            For Each col As FarPoint.Win.Spread.Column In FpSpread1.Sheets(0).Columns
                'object作成
                objElement = objXML.CreateElement("Width" & col.Index)
                'Spread1へ子要素として追加
                objTempElement.AppendChild(objElement)
                '値格納
                objElement.InnerText = col.Width.ToString()
                'object作成
                objElement = objXML.CreateElement("View" & col.Index)
                'Spread1へ子要素として追加
                objTempElement.AppendChild(objElement)
                '値格納
                objElement.InnerText = FpSpread1.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
            Next
            '### Spread2 ###
            'object作成
            objTempElement = objXML.CreateElement("Spread2")
            'Spread-100へ子要素として追加
            objSpread100.AppendChild(objTempElement)
            'reader列 幅
            For Each col As FarPoint.Win.Spread.Column In FpSpread2.Sheets(0).Columns
                'object作成
                objElement = objXML.CreateElement("Width" & col.Index)
                ' Width comes from the column's current width; View is
                ' GetViewColumnFromModelColumn, the position at which this model column now
                ' appears, which can differ from col.Index once columns have been moved.
                objTempElement.AppendChild(objElement)
                'reader列 幅格納
                objElement.InnerText = col.Width.ToString()
                'object作成
                objElement = objXML.CreateElement("View" & col.Index)
                objTempElement.AppendChild(objElement)
                'reader列 格納
                objElement.InnerText = FpSpread2.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
            Next
            '### Spread3 ###
            'object作成
            objTempElement = objXML.CreateElement("Spread3")
            'Spread-100へ子要素として追加
            objSpread100.AppendChild(objTempElement)
            'reader列 幅
            For Each col As FarPoint.Win.Spread.Column In FpSpread3.Sheets(0).Columns
                'object作成
                objElement = objXML.CreateElement("Width" & col.Index)
                objTempElement.AppendChild(objElement)
                'reader列 幅格納
                objElement.InnerText = col.Width.ToString()
                'object作成
                objElement = objXML.CreateElement("View" & col.Index)
                objTempElement.AppendChild(objElement)
                'reader列 格納
                objElement.InnerText = FpSpread3.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
            Next
            '### Spread5 ###
            'object作成
            objTempElement = objXML.CreateElement("Spread5")
            'Spread-100へ子要素として追加
            objSpread100.AppendChild(objTempElement)
            'reader列 幅
            For Each col As FarPoint.Win.Spread.Column In FpSpread5.Sheets(0).Columns
                'object作成
                objElement = objXML.CreateElement("Width" & col.Index)
                objTempElement.AppendChild(objElement)
                'reader列 幅格納
                objElement.InnerText = col.Width.ToString()
                'object作成
                objElement = objXML.CreateElement("View" & col.Index)
                objTempElement.AppendChild(objElement)
                'reader列 格納
                objElement.InnerText = FpSpread5.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
            Next
            'XML設定保存
            My.Settings.F100F_FpSpread_Columns = objXML
        Else
            'ルートのChildNodeリストを取得
            For Each objnode As Xml.XmlNode In objXML.ChildNodes()
                ' Nodes are matched by name, and only the first F100F child of the document is
                ' examined because of the Exit For below.
                If objnode.Name = "F100F" Then
                    For Each objnodeChild As Xml.XmlNode In objnode.ChildNodes()
                        If objnodeChild.Name = "Spread-100" Then
                            For Each objnodeChildChild As Xml.XmlNode In objnodeChild.ChildNodes()
                                Select Case objnodeChildChild.Name
                                    Case "Spread1"

                                        'childNodeリストを取得
                                        For Each objnodeChildChildChild As Xml.XmlNode In objnodeChildChild.ChildNodes()
                                            ' The first letter picks the value kind, and the rest
                                            ' of the name is the column index: "Width" is 5
                                            ' characters, so "Width12" gives 12, and "View" is 4,
                                            ' so "View3" gives 3. Names starting with any other
                                            ' letter are skipped. Only columns already named in
                                            ' the stored XML are refreshed; this branch adds no
                                            ' elements for other columns.
                                            Select Case objnodeChildChildChild.Name.Substring(0, 1)
                                                Case "W"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(5))
                                                    objnodeChildChildChild.InnerText = Me.FpSpread1.Sheets(0).Columns(i).Width.ToString()
                                                Case "V"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(4))
                                                    objnodeChildChildChild.InnerText = FpSpread1.Sheets(0).GetViewColumnFromModelColumn(i).ToString()
                                            End Select
                                        Next

                                    Case "Spread2"

                                        'childNodeリストを取得
                                        For Each objnodeChildChildChild As Xml.XmlNode In objnodeChildChild.ChildNodes()
                                            Select Case objnodeChildChildChild.Name.Substring(0, 1)
                                                Case "W"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(5))
                                                    objnodeChildChildChild.InnerText = Me.FpSpread2.Sheets(0).Columns(i).Width.ToString()
                                                Case "V"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(4))
                                                    objnodeChildChildChild.InnerText = FpSpread2.Sheets(0).GetViewColumnFromModelColumn(i).ToString()
                                            End Select
                                        Next

                                    Case "Spread3"
                                        'childNodeリストを取得
                                        For Each objnodeChildChildChild As Xml.XmlNode In objnodeChildChild.ChildNodes()
                                            Select Case objnodeChildChildChild.Name.Substring(0, 1)
                                                Case "W"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(5))
                                                    objnodeChildChildChild.InnerText = Me.FpSpread3.Sheets(0).Columns(i).Width.ToString()
                                                Case "V"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(4))
                                                    objnodeChildChildChild.InnerText = FpSpread3.Sheets(0).GetViewColumnFromModelColumn(i).ToString()

                                            End Select
                                        Next

                                    Case "Spread5"
                                        'childNodeリストを取得
                                        For Each objnodeChildChildChild As Xml.XmlNode In objnodeChildChild.ChildNodes()
                                            Select Case objnodeChildChildChild.Name.Substring(0, 1)
                                                Case "W"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(5))
                                                    objnodeChildChildChild.InnerText = Me.FpSpread5.Sheets(0).Columns(i).Width.ToString()
                                                Case "V"
                                                    i = CInt(objnodeChildChildChild.Name.Substring(4))
                                                    objnodeChildChildChild.InnerText = FpSpread5.Sheets(0).GetViewColumnFromModelColumn(i).ToString()

                                            End Select
                                        Next

                                End Select
                            Next
                            ' blnFound marks that Spread-100 existed and was refreshed, so the
                            ' rebuild below is skipped; Exit For stops at the first Spread-100.
                            blnFound = True
                            Exit For
                        End If
                    Next
                    ' The search ends after the first F100F element whether or not it held a
                    ' Spread-100.
                    Exit For
                End If
            Next
            'XML保存
            If Not blnFound Then
                'ルートノードの取得
                Dim root As Xml.XmlNode = objXML.DocumentElement
                ' When no Spread-100 was found, a full Spread-100 subtree is built from the
                ' current grids and appended under the document's root element, whatever that
                ' element's name is.
                Dim spread100 As Xml.XmlElement = objXML.CreateElement("Spread-100")
                root.AppendChild(spread100)
                '### Spread-1 ###
                'Spreadノードの作成
                Dim spread1 As Xml.XmlElement = objXML.CreateElement("Spread1")
                spread100.AppendChild(spread1)
                'reader列 幅
                For Each col As FarPoint.Win.Spread.Column In FpSpread1.Sheets(0).Columns
                    'Elementの作成
                    objElement = objXML.CreateElement("Width" & col.Index)
                    '親要素に追加
                    spread1.AppendChild(objElement)
                    'reader列 幅格納
                    objElement.InnerText = col.Width.ToString()
                    'Elementの作成
                    objElement = objXML.CreateElement("View" & col.Index)
                    '親要素に追加
                    spread1.AppendChild(objElement)
                    'reader列 格納
                    objElement.InnerText = FpSpread1.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
                Next
                '### Spread-2 ###
                'Spreadノードの作成
                Dim spread2 As Xml.XmlElement = objXML.CreateElement("Spread2")
                spread100.AppendChild(spread2)
                'reader列 幅
                For Each col As FarPoint.Win.Spread.Column In FpSpread2.Sheets(0).Columns
                    'Elementの作成
                    objElement = objXML.CreateElement("Width" & col.Index)
                    '親要素に追加
                    spread2.AppendChild(objElement)
                    'reader列 幅格納
                    objElement.InnerText = col.Width.ToString()
                    'Elementの作成
                    objElement = objXML.CreateElement("View" & col.Index)
                    '親要素に追加
                    spread2.AppendChild(objElement)
                    'reader列 格納
                    objElement.InnerText = FpSpread2.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
                Next
                '### Spread-3 ###
                'Spreadノードの作成
                Dim spread3 As Xml.XmlElement = objXML.CreateElement("Spread3")
                spread100.AppendChild(spread3)
                'reader列 幅
                For Each col As FarPoint.Win.Spread.Column In FpSpread3.Sheets(0).Columns
                    'Elementの作成
                    objElement = objXML.CreateElement("Width" & col.Index)
                    '親要素に追加
                    spread3.AppendChild(objElement)
                    'reader列 幅格納
                    objElement.InnerText = col.Width.ToString()
                    'Elementの作成
                    objElement = objXML.CreateElement("View" & col.Index)
                    '親要素に追加
                    spread3.AppendChild(objElement)
                    'reader列 格納
                    objElement.InnerText = FpSpread3.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
                Next
                '### Spread-5 ###
                'Spreadノードの作成
                Dim spread5 As Xml.XmlElement = objXML.CreateElement("Spread5")
                spread100.AppendChild(spread5)
                'reader列 幅
                For Each col As FarPoint.Win.Spread.Column In FpSpread5.Sheets(0).Columns
                    'Elementの作成
                    objElement = objXML.CreateElement("Width" & col.Index)
                    '親要素に追加
                    spread5.AppendChild(objElement)
                    'reader列 幅格納
                    objElement.InnerText = col.Width.ToString()
                    'Elementの作成
                    objElement = objXML.CreateElement("View" & col.Index)
                    '親要素に追加
                    spread5.AppendChild(objElement)
                    'reader列 格納
                    objElement.InnerText = FpSpread5.Sheets(0).GetViewColumnFromModelColumn(col.Index).ToString()
                Next
            End If
        End If

        '----- SplitContainer -----
        My.Settings.F100F_SplitContainer1_SplitterDistance = Me.SplitContainer1.SplitterDistance
        ' The splitter distances are stored alongside the other layout values so that the single
        ' Save call below writes all of them together.
        My.Settings.F100F_SplitContainer2_SplitterDistance = Me.SplitContainer2.SplitterDistance
        My.Settings.F100F_SplitContainer4_SplitterDistance = Me.SplitContainer4.SplitterDistance

        '----- 保存 -----
        My.Settings.Save()

        '----- 終了処理 -----
        If Not tBooksExcel Is Nothing Then
            ' Each Excel shutdown step has its own Try, so a failure is logged with its own code
            ' (1 to 5) and the following steps still run.
            Try
                ' Alerts are turned off on the application that owns the workbooks so that the
                ' Close and Quit calls below run without prompts.
                tBooksExcel.Application.DisplayAlerts = False
            Catch er As Exception
                Call Log(1, er.Message, EventLogEntryType.Error)
            Finally
            End Try
        End If

        If Not tAppExcel Is Nothing Then
            Try
                ' Sets the active workbook's Saved flag to False before the workbooks are closed.
                tAppExcel.ActiveWorkbook.Saved = False
            Catch er As Exception
                Call Log(2, er.Message, EventLogEntryType.Error)
            Finally
            End Try
        End If

        If Not tBookExcel Is Nothing Then
            Try
                ' The single workbook is closed before the workbooks collection and the
                ' application.
                tBookExcel.Close()
            Catch er As Exception
                Call Log(3, er.Message, EventLogEntryType.Error)
            Finally
                ' Called in Finally, so MRComObject runs on tBookExcel whether or not Close threw.
                Call MRComObject(tBookExcel)
            End Try
        End If

        ' The workbooks collection is closed after the single workbook and before the application
        ' quits.
        If Not tBooksExcel Is Nothing Then
            Try
                tBooksExcel.Close()
            Catch er As Exception
                Call Log(4, er.Message, EventLogEntryType.Error)
            Finally
                Call MRComObject(tBooksExcel)
            End Try
        End If

        If Not tAppExcel Is Nothing Then
            Try
                ' E900DelBtn and Template_Close_Object run before Quit; if either throws, Quit and
                ' the Nothing assignment are skipped, but MRComID(intID) in Finally still runs.
                Call E900DelBtn(Me)
                Call Template_Close_Object(tAppExcel)
                tAppExcel.Quit()
                tAppExcel = Nothing
            Catch er As Exception
                Call Log(5, er.Message, EventLogEntryType.Error)
            Finally
                Call MRComID(intID)
            End Try
        End If
    End Sub
#End Region

#Region "　数値　"
    '----- 日付 ...フォーカスが得られたとき -----
    Public Sub newDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each GotFocus handler, and the label Click, passes the form and the control to
        ' Got_Focus_VSViewPort.
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

    '----- 日付 ...値変更されたとき -----
    Public Sub newDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '----- 変数宣言 -----
        Dim intTag As Integer

        '----- Fnc -----
        intTag = CInt(sender.tag)
        '----- \マーク使用 -----
        If blnShown = True Then
            ' Tag is converted before the blnShown test, so a non-numeric Tag throws even when no
            ' change would be sent. Wareki runs on every change once shown, whether or not the
            ' picker is checked; sender is late-bound, so tag, checked and value are looked up at
            ' run time.
            Call Wareki(Me, sender)

            '----- Case Else -----
            If sender.checked = True Then
                ' A checked picker passes its value to Change with the Tag key.
                Call Change(Me, intTag, sender.value)
            Else
                ' An unchecked picker passes Nothing, so Change receives no date for that key.
                Call Change(Me, intTag, Nothing)
            End If
        End If
    End Sub

    '####################################################
    '### マスク
    '--- テキストボックス     ...フォーカスが得られたとき
    Public Sub newMaskedTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub
    '--- テキストボックス ...値変更されたとき
    Public Sub newMaskedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '----- 変数宣言 -----
        Dim intTag As Integer

        '----- Fnc -----
        intTag = CInt(sender.tag)
        '----- \マーク使用 -----
        If blnShown = True Then
            ' The masked box passes its Text, including any mask characters the control puts in
            ' Text.
            Call Change(Me, intTag, sender.text)
        End If
    End Sub

    '--- テキストボックス ...フォーカスが得られたとき
    Public Sub newNumericUpDown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub
    '--- テキストボックス ...ダブルクリック _ F4キー　取得
    Public Sub newNumericUpDown_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' blnNumUD is set True by ValueChanged and cleared by KeyUp and MouseUp, so a double-click
        ' opens the calculator only if no value change happened since the last key or mouse
        ' release.
        If blnNumUD = False Then
            ' NumUD is set before Load_Calc so that it holds the control the calculator opens for.
            NumUD = CType(sender, NumericUpDown)
            Call Load_Calc(Me, sender)
        End If
    End Sub
    '--- テキストボックス ...キーが離されたとき
    Public Sub newNumericUpDown_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Any key release clears the flag; only F4 also opens the calculator, and it does so
        ' without checking the flag.
        blnNumUD = False
        If e.KeyCode = Keys.F4 Then
            NumUD = CType(sender, NumericUpDown)
            Call Load_Calc(Me, sender)
        End If
    End Sub
    '--- テキストボックス ...マウスボタンが離されたとき
    Public Sub newNumericUpDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A mouse release clears the flag so that a later double-click can open the calculator.
        blnNumUD = False
    End Sub
    '--- テキストボックス ...値変更されたとき
    Public Sub newNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '----- 変数宣言 -----
        Dim intTag As Integer

        '----- Fnc -----
        intTag = CInt(sender.tag)
        '----- \マーク使用 -----
        If blnShown = True Then
            ' The numeric box passes its value to Change only after blnShown is True.
            Call Change(Me, intTag, sender.value)
        End If
        ' Set on every value change, even before blnShown is True, so a double-click that follows
        ' a change does not open the calculator until a key or mouse release clears the flag.
        blnNumUD = True
    End Sub

    '####################################################
    '###  テキスト　newTextBox_
    '####################################################
    '--- テキストボックス ...フォーカスが得られたとき
    Public Sub newTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub
    '--- テキストボックス ...値変更されたとき
    Public Sub newTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '----- 変数宣言 -----
        Dim intTag As Integer

        '----- Fnc -----
        intTag = CInt(sender.tag)
        '----- \マーク使用 -----
        If blnShown = True Then
            ' The text box passes its Text to Change with the Tag key, as the masked box does.
            Call Change(Me, intTag, sender.text)
        End If
    End Sub

    '####################################################
    '###  ラベル　newLabel_
    '####################################################

    '--- ラベル クリックイベント
    Public Sub newLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clicking a label moves the view the same way focusing an input does, through
        ' Got_Focus_VSViewPort.
        Call Got_Focus_VSViewPort(Me, sender)
    End Sub

#End Region
#End Region

End Class
