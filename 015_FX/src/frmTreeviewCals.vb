''' <summary>
''' 写真選択: the FJ photo file's folders and photos as a checkable tree. OK writes the checked photos
''' to Table_Photo through skTreeviewClaClass.TVChktodataTabl.
''' </summary>
Public Class frmTreeviewCals
    Inherits System.Windows.Forms.Form

    Friend WithEvents TreeView1 As New TreeView With {.Dock = DockStyle.Fill, .CheckBoxes = True}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .Dock = DockStyle.Right}
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル", .Dock = DockStyle.Right}
    Private pnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
    Private skTVCC As New skTreeviewClaClass
    ''' <summary>
    ''' Only one of these is set, by whichever frmTVCals overload was called. btnOK writes to
    ''' whichever one is not Nothing.
    ''' </summary>
    Private ds_FJ As DataSet_FJ
    Private ds_FI As DataSet_FI

    Public Sub New()
        Me.Text = "写真選択"
        Me.ClientSize = New Size(480, 420)
        pnlButtons.Controls.AddRange(New Control() {btnOK, btnCancel})
        Me.Controls.AddRange(New Control() {TreeView1, pnlButtons})
    End Sub

    Public Function frmTVCals(ByVal ds As DataSet_FJ) As DialogResult
        ds_FJ = ds
        ' Photo paths are built in the folder of the FJ database's Data Source.
        Dim strDir As String = IO.Path.GetDirectoryName(New System.Data.OleDb.OleDbConnectionStringBuilder(My.Settings.DatabaseConnectionString_FJ).DataSource)
        Dim nodRoot As TreeNode = TreeView1.Nodes.Add("写真")
        Dim dicFolder As New Dictionary(Of Integer, TreeNode)
        ' Folders are added in POrder order. A repeated FolderNo overwrites its dictionary entry,
        ' so its photos go under the last such node.
        For Each fr As DataSet_FJ.FOLDERTRow In ds.FOLDERT.Select("", "POrder")
            dicFolder(fr.FolderNo) = nodRoot.Nodes.Add(fr.FolderMei)
        Next
        For Each pr As DataSet_FJ.PHOTOTRow In ds.PHOTOT.Rows
            Dim nodParent As TreeNode = nodRoot
            ' Photos with a null or unknown FolderNo hang straight under the root.
            If Not pr.IsNull("FolderNo") AndAlso dicFolder.ContainsKey(pr.FolderNo) Then nodParent = dicFolder(pr.FolderNo)
            Dim nod As TreeNode = nodParent.Nodes.Add(pr.PhotoFileName)
            ' For folder C:\p, file a.jpg and PCol1 X, the tag is
            ' filepath=C:\p\a.jpg;orgFileName=a.jpg;filenameJ_cal=X;fileDrive=; and a null PCol1
            ' gives an empty value.
            nod.Tag = "filepath=" & IO.Path.Combine(strDir, pr.PhotoFileName) & ";orgFileName=" & pr.PhotoFileName &
                      ";filenameJ_cal=" & pr("PCol1").ToString & ";fileDrive=;"
        Next
        nodRoot.ExpandAll()
        Return Me.ShowDialog()
    End Function

    Public Function frmTVCals(ByVal ds As DataSet_FI) As DialogResult
        ds_FI = ds
        ' The FI overload shows only the empty root, so OK passes on a tree with no photos.
        TreeView1.Nodes.Add("写真")
        Return Me.ShowDialog()
    End Function

    ''' <summary>Puts check=1 or check=0 in front of each node's tag, as TVChktodataTabl reads it.</summary>
    Private Sub CheckToTag(ByVal nodes As TreeNodeCollection)
        For Each nod As TreeNode In nodes
            ' Root and folder nodes have no tag, so theirs becomes just check=1; or check=0;.
            nod.Tag = "check=" & If(nod.Checked, "1", "0") & ";" & CStr(nod.Tag)
            CheckToTag(nod.Nodes)
        Next
    End Sub

    Private Sub TreeView1_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterCheck
        ' Changes made from code report Unknown and stop here, so a click sets only the clicked
        ' node's direct children.
        If e.Action = TreeViewAction.Unknown Then Return
        For Each nod As TreeNode In e.Node.Nodes
            nod.Checked = e.Node.Checked
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        CheckToTag(TreeView1.Nodes)
        ' Nodes(0) is the 写真 root. CheckToTag must run first so that every tag carries its check
        ' value.
        If ds_FJ IsNot Nothing Then skTVCC.TVChktodataTabl(TreeView1.Nodes(0), ds_FJ)
        If ds_FI IsNot Nothing Then skTVCC.TVChktodataTabl(TreeView1.Nodes(0), ds_FI)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
