''' <summary>
''' G2 job picker: the job hierarchy of the G2 database (Table_KaisouKihon) as tree and grid.
''' 開く stores the job's t_0020 int000 as DataID and sets Cancel to True (-1).
''' </summary>
Public Class frmTreeview_G2
    Inherits frmTreeview

    ''' <summary>
    ''' This is an Object so it can hold the Boolean the buttons set. Cancel converts it, giving 0
    ''' for False and also 0 while neither button has run.
    ''' </summary>
    Private m_Cancel As Object
    Private _strDataBasePath As String
    Public Property Cancel() As Integer
        Get
            Return m_Cancel
        End Get
        Set(ByVal value As Integer)
            m_Cancel = value
        End Set
    End Property

    Public Property DataBasePath() As String
        Get
            Return _strDataBasePath
        End Get
        Set(ByVal value As String)
            _strDataBasePath = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' These column names are passed to skTreeviewClass in Load, where they link each row to
        ' its parent and set the order and label of the nodes.
        Me.m_OyaKey = "ParentID"
        Me.m_MyKey = "ID1"
        Me.m_NameKey = "t_0000_vch010"
        Me.m_OrderKey = "Line"
        Me.m_KubunKey = "Kubun"
    End Sub

    Protected Overrides Sub frmTreeview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim skTreeview As New skTreeviewClass(m_OyaKey, m_MyKey, m_NameKey, m_OrderKey, m_KubunKey)
        m_dt = TreeDataSet.Tables("Table_KaisouKihon")
        Dim keyValueBase As New Dictionary(Of String, String)
        keyValueBase.Add("key", "ID1")
        keyValueBase.Add("text", "t_0000_vch010")
        keyValueBase.Add("tag", "")
        ' Clearing first keeps a second Load from adding the nodes twice.
        TreeView1.Nodes.Clear()
        skTreeview.DataToTreeview(m_dt, TreeView1, 0, keyValueBase)
        ' The grid shows the same table, and 開く reads the grid's current row.
        DataGridView1.DataSource = m_dt
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim row As DataRow = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        ' Kubun 0 or a missing t_0020_int000 marks a folder level, and the dialog stays open for
        ' another pick.
        If row("Kubun") = 0 OrElse row.IsNull("t_0020_int000") Then
            MessageBox.Show("選択された行はフォルダ階層です。工事を選択し直して下さい。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        DataID = row("t_0020_int000")
        m_Cancel = True
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        m_Cancel = False
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
