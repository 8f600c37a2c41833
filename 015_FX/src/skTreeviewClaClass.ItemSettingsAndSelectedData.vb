' Links a tree view to a grid of item controls. Each grid slot maps to a row of the shared
' two-column m_strYoso array: column 0 holds a node ID and column 1 holds the display text. A
' slot's ID is used to find its node under the tree's first root. DBUpdate writes a slot's control
' states back to that node, and setZokuseiItiran lists the node's attributes in a ListView. The
' TVChktodataTabl overloads turn checked, file-bearing nodes into photo-table rows. DataSelect_G2
' runs a selection form and an optional "g2.Operation" COM selection, and passes values in and out
' either by reference or through a parameter dictionary.
Imports FenleTra.Common.ObraNex
Imports FenleTra.Win.DalroVex

Partial Public Class skTreeviewClaClass


#Region "column row setting"
    ''' <summary>
    ''' Holds column and row layout settings. SetRect has an empty body, so calling it leaves the
    ''' structure unchanged.
    ''' </summary>
    Structure SNwind
        '列　行　設定
        Public strBunkatu As String     '//項目数
        Public intTate As Integer
        Public intYoko As Integer

        Public intKaishi As Integer
        Public intSoeji As Integer
        Sub SetRect(ByVal left As Int32, ByVal top As Int32, ByVal right As Int32, ByVal bottom As Int32)
        End Sub
    End Structure


#End Region


#Region "分類ツリービューコントロールの設定"

#Region "項目の表示設定 "
    ''' <summary>
    ''' Shows or hides the controls of the slot at intIndex together. PText1 and PCheck1 are always
    ''' hidden whatever blnVisible is, and the image is always set to zoom so it scales to its box.
    ''' </summary>
    Private Sub KomokuVisible(ByVal intIndex As Integer, ByVal blnVisible As Boolean)
        CtlHairetu("PFrame1", intIndex).visible = blnVisible
        CtlHairetu("PImage1", intIndex).Visible = blnVisible
        CtlHairetu("PImage1", intIndex).SizeMode = PictureBoxSizeMode.Zoom
        CtlHairetu("PText1", intIndex).Visible = False
        CtlHairetu("PLabel1", intIndex).Visible = blnVisible
        CtlHairetu("PCheck1", intIndex).Visible = False
        CtlHairetu("PCheck2", intIndex).Visible = blnVisible
    End Sub
#End Region

#Region "更新"
    ''' <summary>
    ''' Copies the state of slot Index back to its tree node. The node's check state follows
    ''' PCheck2, and its text becomes the base text plus an optional "_" suffix taken from PText1.
    ''' </summary>
    Public Sub DBUpdate(ByVal TV As TreeView, ByRef strYoso(,) As String,
                        ByVal Vscroll As VScrollBar,
                        ByVal Index As Int32, ByVal intYoko As Int32)
        Dim drHan As TreeNode
        Dim strID As String
        ' Maps the slot to an array row using (scroll value - 1) * columns per row + slot. For
        ' example, a scroll value of 3, intYoko of 4 and Index of 2 give row 10.
        strID = m_strYoso((Vscroll.Value - 1) * intYoko + Index, 0)

        ' An empty ID marks an unused slot, and nothing is updated for it.
        If strID <> "" Then

            ' Searches the subtree of the first root node for the node whose ID matches. If no
            ' node is found, the method shows an error box and makes no changes.
            drHan = skWinConTV.getNodePosition(TV.Nodes.Item(0), strID)
            If drHan Is Nothing Then
                MsgBox("システム異常　PCheck2_Click")
                Exit Sub
            End If

            drHan.Checked = CtlHairetu("PCheck2", Index).checked
            ' When the stored text already carries a suffix, it is cut back to the characters
            ' before the first underscore, so the suffix is not stacked twice. For example,
            ' "Bolt_M8" becomes "Bolt" before any new suffix is added. The characters are read
            ' from strYoso but the cut position comes from m_strYoso.
            If InStr(m_strYoso((Vscroll.Value - 1) * intYoko + Index, 1), "_") Then
                m_strYoso((Vscroll.Value - 1) * intYoko + Index, 1) = Mid(strYoso((Vscroll.Value - 1) * intYoko + Index, 1), 1, InStr(m_strYoso((Vscroll.Value - 1) * intYoko + Index, 1), "_") - 1)
            End If

            ' A non-empty PText1 is appended after an underscore. For example, "Bolt" with text
            ' "M10" becomes "Bolt_M10".
            If CtlHairetu("PText1", Index).Text <> "" Then
                m_strYoso((Vscroll.Value - 1) * intYoko + Index, 1) = m_strYoso((Vscroll.Value - 1) * intYoko + Index, 1) & "_" & CtlHairetu("PText1", Index).Text
            End If

            Dim strdic As New Dictionary(Of String, String)
            ' The dictionary is typed String, so the Boolean check states are stored as their
            ' string forms.
            strdic.Add("check", CtlHairetu("PCheck2", Index).checked)
            strdic.Add("daihyo", CtlHairetu("PCheck1", Index).checked)
            strdic.Add("label", CtlHairetu("PLabel1", Index).text)
            strdic.Add("text", CtlHairetu("PText1", Index).text)
            ' Only non-root nodes receive the parameter set, including the new text. The root node
            ' gets only its Text changed below.
            If drHan.Parent IsNot Nothing Then
                strdic.Add("textnew", m_strYoso((Vscroll.Value - 1) * intYoko + Index, 1))
                skTreeviewClass.NodePrmSet(drHan, strdic)
            End If
            drHan.Text = m_strYoso((Vscroll.Value - 1) * intYoko + Index, 1)

        End If

    End Sub
#End Region

#Region "属性記入"
    ''' <summary>
    ''' Fills ListV with one row per attribute defined for the node's data category. Each row holds
    ''' the attribute name and that node's value for it, which is read from the node's Tag.
    ''' </summary>
    Public Sub setZokuseiItiran(ByVal TV As TreeView,
                                ByRef strYoso(,) As String,
                                ByVal Vscroll As VScrollBar,
                                ByRef ListV As ListView,
                                ByVal Index As Int32, ByVal intYoko As Int32)
        Dim drHan As TreeNode
        Dim strID As String
        Dim tg As String
        Dim ptag As String
        Dim da As T_HanyoDataSetTableAdapters.T_HanyoTableAdapter
        Dim ds As T_HanyoDataSet
        ' Uses the same row mapping as DBUpdate: (Vscroll.Value - 1) * intYoko + Index.
        strID = m_strYoso((Vscroll.Value - 1) * intYoko + Index, 0)

        If strID <> "" Then

            drHan = skWinConTV.getNodePosition(TV.Nodes.Item(0), strID)
            If drHan Is Nothing Then
                MsgBox("システム異常　setZokuseiItiran")
                Exit Sub
            End If

            ' The list is cleared only after the node has been found, so a failed lookup leaves
            ' the previous contents in place.
            ListV.Items.Clear()

            da = New T_HanyoDataSetTableAdapters.T_HanyoTableAdapter
            ds = New T_HanyoDataSet
            ptag = drHan.Tag
            tg = skTreeviewClass.PrmGet(ptag, "データ区分")
            ' A missing category only shows a warning. The query still runs with an empty
            ' category.
            If tg = "" Then
                MessageBox.Show("タグにデータ区分が正しく設定されていない")
            End If
            ' Loads the attribute definitions for the fixed key "frmTreeviewCals" and the node's
            ' category.
            da.FillBy_Kubun(ds.T_Hanyo, "frmTreeviewCals", tg)


            Dim itm(1) As String
            Dim lstitem As System.Windows.Forms.ListViewItem
            ' Name is the column shown to the user. Name2 is the key looked up in the node's Tag.
            ' A key absent from the Tag gives whatever PrmGet returns for it.
            For i = 0 To ds.T_Hanyo.Count - 1
                itm(0) = ds.T_Hanyo.Item(i).Name.Trim
                itm(1) = skTreeviewClass.PrmGet(ptag, ds.T_Hanyo.Item(i).Name2.Trim)
                lstitem = New System.Windows.Forms.ListViewItem(itm)
                ListV.Items.Add(lstitem)
            Next

        End If

    End Sub
#End Region



    Private Sub PImageKakudai_DblClick()

    End Sub
#End Region


#Region "治具選択"
    ''' <summary>
    ''' Seeds the FI photo table with a top row labelled "選択データ" using ID 1. It then walks nodX's
    ''' descendants and adds rows under that ID.
    ''' </summary>
    Sub TVChktodataTabl(ByVal nodX As TreeNode, ByRef ads As DataSet_FI)


        Dim dt As New DataManager_FI
        Dim intID1 = 1
        dt.NewPhotoDataRowAdd(ads.Table_Photo, intID1, 0, 1, 0, 0, "選択データ", "", "", "")

        ' intID1 is passed by reference through the whole recursion, so every descendant row uses
        ' the same ID variable.
        Call TVChktodataTablMake(nodX, ads.Table_Photo, intID1)

    End Sub
#End Region

#Region "治具選択"
    ''' <summary>
    ''' Does the same as the FI overload, but for the FJ dataset and its table manager.
    ''' </summary>
    Sub TVChktodataTabl(ByVal nodX As TreeNode, ByRef ads As DataSet_FJ)

        Dim dt As New DataManager_FJ

        Dim intID1 = 1
        dt.NewPhotoDataRowAdd(ads.Table_Photo, intID1, 0, 1, 0, 0, "選択データ", "", "", "")

        Call TVChktodataTablMake(nodX, ads.Table_Photo, intID1)
    End Sub


    ''' <summary>
    ''' Walks nodX's children depth first. A child that is checked ("check" = "1") and has a
    ''' non-empty "filepath" adds one file row followed by one detail row per entry of ddic. A child
    ''' whose "参考図" is "1" is treated as a reference drawing and the rest as photos.
    ''' </summary>
    Private Sub TVChktodataTablMake(ByVal nodX As TreeNode, ByRef dt As DataSet_FI.Table_PhotoDataTable, ByRef intID1 As Integer)
        Dim dtF As New DataManager_FJ
        Dim dtI As New DataManager_FI
        Dim intID2 As Integer = 0
        Dim intParentID As Integer = 1
        Dim intOrder As Integer = 0
        Dim intBuitemID As Integer = 0
        Dim intSelLevel As Integer = 0

        Dim strItemName As String = ""
        Dim strItemValue As String = ""
        Dim strItemName2 As String = ""
        Dim strItemValue2 As String = ""

        Dim ddic As New Dictionary(Of String, String)

        ' Every child is visited, and its subtree is searched below even when the child itself is
        ' unchecked.
        For Each nodX1 In nodX.Nodes
            If dalviLin.PrmGet(nodX1.Tag, "check") = "1" Then
                If dalviLin.PrmGet(nodX1.Tag, "filepath") <> "" Then
                    intID2 = 0
                    intParentID = 1
                    intOrder = 0
                    ' For a photo, the item kind is 1 and the detail level is 2, and the name
                    ' comes from "orgFileName". For a reference drawing, the values are 3 and 4
                    ' and the name comes from "FukaFName".
                    If dalviLin.PrmGet(nodX1.tag, "参考図") <> "1" Then
                        intBuitemID = 1
                        intSelLevel = 2

                        ' The value is the drive letter, a colon, and the parent path of
                        ' "filepath" with slashes turned into backslashes. For example, drive "D"
                        ' with a parent path of "photos/a" gives "D:photos\a".
                        strItemValue2 = dalviLin.PrmGet(nodX1.Tag, "fileDrive") & ":" & Replace(skWinConTV.ParentPath(dalviLin.PrmGet(nodX1.Tag, "filepath")), "/", "\")
                        strItemName2 = dalviLin.PrmGet(nodX1.tag, "orgFileName")
                        ddic.Clear()
                        ddic.Add("filenameJ_cal", "写真ファイル日本語名")
                    Else
                        intBuitemID = 3
                        intSelLevel = 4

                        strItemValue2 = dalviLin.PrmGet(nodX1.Tag, "fileDrive") & ":" & Replace(skWinConTV.ParentPath(dalviLin.PrmGet(nodX1.Tag, "filepath")), "/", "\")
                        strItemName2 = dalviLin.PrmGet(nodX1.tag, "FukaFName")
                        ddic.Clear()
                        ddic.Add("FukaFnameJ", "参考図ファイル日本語名")
                    End If


                    ' The file row always uses parent 1 and order 0, which places it directly
                    ' under the seeded top row.
                    dtI.NewPhotoDataRowAdd(dt, intID1, intID2, 1, intOrder, intBuitemID, strItemName2, strItemValue2, "", "")

                    intParentID = intID1
                    ' Each ddic entry maps a Tag key to its Japanese label. Detail rows take
                    ' intID1 as their parent, and their order counts up from 0.
                    For Each ksy In ddic.Keys
                        strItemName = ddic.Item(ksy)
                        strItemValue = dalviLin.PrmGet(nodX1.tag, ksy)
                        dtI.NewPhotoDataRowAdd(dt, intID1, intID2, intParentID, intOrder, intSelLevel, "", "", strItemName, strItemValue)
                        intOrder = intOrder + 1

                    Next

                End If
            End If
            ' A non-zero child count is read as True, so the method recurses only into nodes that
            ' have children.
            If nodX1.nodes.count Then
                TVChktodataTablMake(nodX1, dt, intID1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Repeats the FI walk for the FJ table, with one difference: when "fileDrive" is blank, the
    ''' photo path is written without a drive prefix.
    ''' </summary>
    Private Sub TVChktodataTablMake(ByVal nodX As TreeNode, ByRef dt As DataSet_FJ.Table_PhotoDataTable, ByRef intID1 As Integer)
        Dim dtF As New DataManager_FJ
        Dim dtI As New DataManager_FI
        Dim intID2 As Integer = 0
        Dim intParentID As Integer = 1
        Dim intOrder As Integer = 0
        Dim intBuitemID As Integer = 0
        Dim intSelLevel As Integer = 0

        Dim strItemName As String = ""
        Dim strItemValue As String = ""
        Dim strItemName2 As String = ""
        Dim strItemValue2 As String = ""

        Dim ddic As New Dictionary(Of String, String)

        For Each nodX1 In nodX.Nodes
            If dalviLin.PrmGet(nodX1.Tag, "check") = "1" Then
                If dalviLin.PrmGet(nodX1.Tag, "filepath") <> "" Then
                    intID2 = 0
                    intParentID = 1
                    intOrder = 0
                    If dalviLin.PrmGet(nodX1.tag, "参考図") <> "1" Then
                        intBuitemID = 1
                        intSelLevel = 2

                        ' For example, a blank drive and a parent path of "photos/a" give
                        ' "photos\a" rather than ":photos\a".
                        If dalviLin.PrmGet(nodX1.Tag, "fileDrive").Trim <> "" Then
                            strItemValue2 = dalviLin.PrmGet(nodX1.Tag, "fileDrive") & ":" & Replace(skWinConTV.ParentPath(dalviLin.PrmGet(nodX1.Tag, "filepath")), "/", "\")
                        Else
                            strItemValue2 = Replace(skWinConTV.ParentPath(dalviLin.PrmGet(nodX1.Tag, "filepath")), "/", "\")
                        End If

                        strItemName2 = dalviLin.PrmGet(nodX1.tag, "orgFileName")
                        ddic.Clear()
                        ddic.Add("filenameJ_cal", "写真ファイル日本語名")
                    Else
                        intBuitemID = 3
                        intSelLevel = 4
                        ' The reference-drawing branch always adds the drive prefix, even when the
                        ' drive is blank.
                        strItemValue2 = dalviLin.PrmGet(nodX1.Tag, "fileDrive") & ":" & Replace(skWinConTV.ParentPath(dalviLin.PrmGet(nodX1.Tag, "filepath")), "/", "\")
                        strItemName2 = dalviLin.PrmGet(nodX1.tag, "FukaFName")
                        ddic.Clear()
                        ddic.Add("FukaFnameJ", "参考図ファイル日本語名")
                    End If


                    dtF.NewPhotoDataRowAdd(dt, intID1, intID2, 1, intOrder, intBuitemID, strItemName2, strItemValue2, "", "")

                    intParentID = intID1
                    For Each ksy In ddic.Keys
                        strItemName = ddic.Item(ksy)
                        strItemValue = dalviLin.PrmGet(nodX1.tag, ksy)
                        dtF.NewPhotoDataRowAdd(dt, intID1, intID2, intParentID, intOrder, intSelLevel, "", "", strItemName, strItemValue)
                        intOrder = intOrder + 1

                    Next

                End If
            End If
            If nodX1.nodes.count Then
                TVChktodataTablMake(nodX1, dt, intID1)
            End If
        Next
    End Sub

#End Region

End Class
#Region "G2用クラス"
''' <summary>
''' G2選択の定義クラス
''' </summary>
''' <remarks></remarks>
Public Class DataSelect_G2
    Inherits DataSelect_Base

    ''' <summary>
    ''' 保存先パス
    ''' </summary>
    ''' <remarks></remarks>
    Protected str_FilePath As String

    ''' <summary>
    ''' 選択されているID
    ''' </summary>
    Protected str_SelectedID As String
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Identifies this selection class by the system ID "G2".
        str_SystemID = "G2"

    End Sub

    ''' <summary>
    ''' データ選択処理
    ''' </summary>
    ''' <param name="strDataBasePath"></param>
    ''' <param name="intDataID"></param>
    ''' <param name="datDataSakusei"></param>
    ''' <param name="strFilePath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function DataSelect(ByRef strDataBasePath As String, _
                                          ByRef intDataID As Integer, _
                                          ByRef datDataSakusei As DateTime, _
                                          ByRef strFilePath As String, _
                                          ByRef strSelectedID As String) As Boolean
        ' Returns True unless the final cancel state is 0. The ByRef arguments return the chosen
        ' database path, data ID, output path and selected ID to the caller.
        Dim blnResult As Boolean
        Dim g2_Operation As Object
        Dim form As FX.frmTreeview_G2
        Dim lngCancel As Integer
        Dim lngSkip As Integer

        Dim objDataSet_G2 As New System.Data.DataSet
        Dim clsDataOperator As New FX.DataOperator_G2

        'データ選択が初期化されていない場合、データ選択を実行する。
        If strDataBasePath = "" Then
            ' An empty path asks the user for a file first. If the path is still empty, the method
            ' returns False without showing anything.
            strDataBasePath = SelectFile("")
        End If

        If strDataBasePath.Length > 0 Then
            '選択リストを取得
            clsDataOperator.DataSelectGet(objDataSet_G2, strDataBasePath)
            ' A positive data ID skips the form on the first pass and moves straight to the COM
            ' selection step.
            If intDataID > 0 Then
                lngSkip = -1
            Else
                lngSkip = 0
            End If

            Do
                If lngSkip = 0 Then
                    '選択されたデータベースパスを逃がす
                    str_DataBasePath = strDataBasePath
                    'フォーム初期化
                    Dim dlgResult As DialogResult
                    ' The form is rebuilt and shown again for as long as it returns Retry. Each
                    ' new form receives the path and tree dataset left by the previous one.
                    Do
                        If form IsNot Nothing Then form.Dispose()
                        form = Nothing
                        form = New FX.frmTreeview_G2
                        form.DataBasePath = str_DataBasePath
                        form.DataID = intDataID

                        form.TreeDataSet = objDataSet_G2

                        dlgResult = form.ShowDialog
                        str_DataBasePath = form.DataBasePath
                        objDataSet_G2 = form.TreeDataSet
                    Loop While dlgResult = DialogResult.Retry

                    intDataID = form.DataID
                    lngCancel = form.Cancel
                    str_DataBasePath = form.DataBasePath
                    strDataBasePath = str_DataBasePath
                    objDataSet_G2 = form.TreeDataSet
                    form.Dispose()
                    form = Nothing
                Else
                    lngCancel = -1
                End If

                ' Any form result other than -1 ends the loop. A non-empty strSelectedID also ends
                ' it before COM selection. For example, the dictionary overload's default "-1"
                ' makes the loop end after the first pass.
                If lngCancel <> -1 OrElse Len(strSelectedID) <> 0 Then
                    Exit Do
                End If

                g2_Operation = Nothing
                ' The late-bound COM object receives the database path, the data ID and the
                ' current output path before Initialize is called.
                g2_Operation = CreateObject("g2.Operation")
                g2_Operation.DataSouce = strDataBasePath
                g2_Operation.lngUID = intDataID
                g2_Operation.DataPath = strFilePath
                If g2_Operation.Initialize() Then
                    Try
                        '選択
                        If g2_Operation.DataSelect(-1) Then
                            '選択されたデータからデータパスを逃がす

                            strFilePath = g2_Operation.DataPath
                            ' A successful selection returns the new data path and selected ID,
                            ' and sets the state to -1 so the loop ends with True.
                            strSelectedID = g2_Operation.SelectedID
                            lngCancel = -1
                        Else
                            '選択中止
                            lngCancel = 0
                        End If
                    Catch ex As Exception
                        Throw
                    Finally
                        '後処理
                        g2_Operation.EndProcess()
                    End Try
                Else
                    lngCancel = 0
                    ' An initialization failure is raised as an exception instead of returning
                    ' False.
                    Throw New ApplicationException("書類テンプレート選択の初期化に失敗しました。")
                End If
                g2_Operation = Nothing
                If lngCancel = -1 Then
                    Exit Do
                End If
                ' A cancelled COM selection clears the skip flag, so the next pass shows the form
                ' again.
                lngSkip = 0
            Loop

            blnResult = (lngCancel <> 0)

        Else
            '選択中止
            blnResult = False
        End If
        Return blnResult
    End Function

    ''' <summary>
    ''' Reads the arguments from dicPrm, with defaults for any missing keys, and calls the ByRef
    ''' overload. It then writes the results back into the same dictionary.
    ''' </summary>
    Public Overloads Overrides Function DataSelect(ByRef dicPrm As Dictionary(Of String, Object)) As Boolean

        Try
            '前画面からの引数を受け取る
            str_DataBasePath = cls_DicSyori.ValueGet(dicPrm, "データベースパス", GetType(System.String), "")
            int_DataID = cls_DicSyori.ValueGet(dicPrm, "工事No", GetType(System.Int32), 0)
            ' 12/30/1899 serves as the "no date" default. The creation date is written back only
            ' when it differs from that value.
            dat_DataSakusei = cls_DicSyori.ValueGet(dicPrm, "作成日", GetType(System.DateTime), #12/30/1899#)
            str_FilePath = cls_DicSyori.ValueGet(dicPrm, "出力先", GetType(String), "")
            str_SelectedID = cls_DicSyori.ValueGet(dicPrm, "選択ID", GetType(String), "-1")

            'データ読み込み処理
            Dim blnRes As Boolean = DataSelect(str_DataBasePath, int_DataID, dat_DataSakusei, str_FilePath, str_SelectedID)

            '取得した値をディクショナリに戻す
            cls_DicSyori.ValueSet(dicPrm, "データベースパス", str_DataBasePath)
            cls_DicSyori.ValueSet(dicPrm, "工事No", int_DataID)
            If dat_DataSakusei <> #12/30/1899# Then cls_DicSyori.ValueSet(dicPrm, "作成日", dat_DataSakusei)
            cls_DicSyori.ValueSet(dicPrm, "出力先", str_FilePath)
            cls_DicSyori.ValueSet(dicPrm, "選択ID", str_SelectedID)

            Return blnRes

        Catch ex As Exception
            Throw
        End Try


    End Function
End Class
#End Region
