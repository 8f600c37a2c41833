''' <summary>
''' A modal dialog that edits settings for one data item: a choice among four option buttons, a
''' numeric level, and two check boxes. The caller sets the properties before showing it, and each
''' setter copies its value onto the matching control, while the control change handlers write user
''' edits back into the same fields. SekisanDataSet and DataID must be assigned before the form
''' loads, because Load reads "Table_KaisouKihon" from that DataSet and passes it to SekisanOpt,
''' which shows or hides and labels the four options from the row whose T030_L000 equals DataID. The
''' two command buttons set Cancel and DialogResult and close the form.
''' </summary>
Public Class frmTreeview_GI_Sub
    Protected m_OyaKey As String = "ParentID"
    Protected m_MyKey As String = "ID1"
    Protected m_NameKey As String = "t000_0000_vch010"
    Protected m_OrderKey As String = "Line"
    Protected m_KubunKey As String = "Kubun"

    Private str_Koujimei As String
    Private int_SekiNo As Integer
    ''' <summary>
    ''' Nothing means the caller never set a level, and the setter then leaves the numeric control
    ''' as it is; the same holds for the two nullable Boolean fields below.
    ''' </summary>
    Private int_Level As Nullable(Of Integer)
    Private bln_TokutanMeisai As Nullable(Of Boolean)
    Private bln_Keihi As Nullable(Of Boolean)
    Private m_ds As DataSet
    Protected m_dt As DataTable
    Private int_DataID As Integer
    Private int_VisKoujimei As Integer
    Private int_VisLevel As Integer
    Private int_VisToku As Integer
    Private int_VisKeihi As Integer

    ''' <summary>
    ''' Declared without a type, so it holds a Boolean; read through the Integer property, True
    ''' comes back as -1 and False as 0.
    ''' </summary>
    Private m_Cancel
    Public Property Cancel() As Integer
        Get
            Return m_Cancel
        End Get
        Set(ByVal value As Integer)
            m_Cancel = value
        End Set
    End Property

    Public Overridable Property Koujimei() As String
        Get
            Return str_Koujimei
        End Get
        Set(ByVal value As String)
            str_Koujimei = value
            ImText.Text = value
        End Set
    End Property

    Public Overridable Property DataID() As Integer
        Get
            Return int_DataID
        End Get
        Set(ByVal value As Integer)
            int_DataID = value
        End Set
    End Property

    Public Property SekisanNo() As Integer
        Get
            Return int_SekiNo
        End Get
        Set(ByVal value As Integer)
            int_SekiNo = value
            ' Each number maps to one option button, and any other value falls back to option 0
            ' and stores 0 (for example 7 becomes 0). Checking a button also fires the shared
            ' CheckedChanged handler, which writes the same number again.
            Select Case value
                Case 0
                    Me._Option_0.Checked = True
                Case 1
                    Me._Option_1.Checked = True
                Case 2
                    Me._Option_2.Checked = True
                Case 3
                    Me._Option_3.Checked = True
                Case Else
                    Me._Option_0.Checked = True
                    int_SekiNo = 0
            End Select
        End Set
    End Property

    Public Property Level() As Nullable(Of Integer)
        Get
            Return int_Level
        End Get
        Set(ByVal value As Nullable(Of Integer))
            int_Level = value
            If value.HasValue Then
                ' The control's ValueChanged handler feeds the value back into this property, so
                ' control and field stay the same.
                Me._ImNumber_0.Value = value
            End If
        End Set
    End Property

    Public Property TokutanMeisai() As Nullable(Of Boolean)
        Get
            Return bln_TokutanMeisai
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            bln_TokutanMeisai = value
            If value.HasValue Then
                Me._Check_0.Checked = value
            End If
        End Set
    End Property

    Public Property Keihi() As Nullable(Of Boolean)
        Get
            Return bln_Keihi
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            bln_Keihi = value
            If value.HasValue Then
                Me._Check_1.Checked = value
            End If
        End Set
    End Property

    Public Overridable Property SekisanDataSet() As System.Data.DataSet
        Get
            Return m_ds
        End Get
        Set(ByVal value As System.Data.DataSet)
            m_ds = value
        End Set
    End Property

    Public Overridable Property Visible_Koujimei() As Integer
        Get
            Return int_VisKoujimei
        End Get
        Set(ByVal value As Integer)
            int_VisKoujimei = value
            ' The Integer is converted implicitly to Boolean: 0 hides the label and text box, and
            ' any nonzero value shows them. The other Visible_ setters follow the same rule.
            Me.Label1.Visible = int_VisKoujimei
            Me.ImText.Visible = int_VisKoujimei
        End Set
    End Property

    Public Overridable Property Visible_Level() As Integer
        Get
            Return int_VisLevel
        End Get
        Set(ByVal value As Integer)
            int_VisLevel = value
            Me.Label.Visible = int_VisLevel
            Me.Label3.Visible = int_VisLevel
            Me._ImNumber_0.Visible = int_VisLevel
        End Set
    End Property

    Public Overridable Property Visible_TokutanMeisai() As Integer
        Get
            Return int_VisToku
        End Get
        Set(ByVal value As Integer)
            int_VisToku = value
            Me._Check_0.Visible = int_VisToku
        End Set
    End Property

    Public Overridable Property Visible_Keihi() As Integer
        Get
            Return int_VisKeihi
        End Get
        Set(ByVal value As Integer)
            int_VisKeihi = value
            Me._Check_1.Visible = int_VisKeihi
        End Set
    End Property
    Private Sub frmTreeview_GI_Sub_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ta As New fxDataSetTableAdapters.T_XMLTest_GI2TableAdapter
        Dim ds As New DataSet
        ' The new DataSet is replaced at once, so m_ds must already be set, or the table lookup
        ' fails on Nothing.
        ds = m_ds
        m_dt = ds.Tables.Item("Table_KaisouKihon")

        SekisanOpt(m_dt, Me.int_DataID)

    End Sub

    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Public Sub SekisanOpt(ByVal dt As System.Data.DataTable, ByVal intDataId As Integer)
        ' The DBNull test comes first, and AndAlso skips the comparison for null cells, which
        ' would otherwise fail when compared with an Integer.
        Dim qCust = From row In dt.AsEnumerable() Where row.Item("T030_L000") IsNot DBNull.Value AndAlso row.Item("T030_L000") = intDataId

        ' With no matching row the options keep their designer state. With several matching rows,
        ' the last one wins.
        For Each myrow In qCust
            ' Each Y column is converted to Boolean for visibility, and the paired A column
            ' supplies the caption, which is read only when the button is shown.
            Me._Option_0.Visible = myrow.Item("T030_Y010")
            If Me._Option_0.Visible Then
                Me._Option_0.Text = myrow.Item("T030_A010")
            End If
            Me._Option_1.Visible = myrow.Item("T030_Y011")
            If Me._Option_1.Visible Then
                Me._Option_1.Text = myrow.Item("T030_A011")
            End If

            Me._Option_2.Visible = myrow.Item("T030_Y012")
            If Me._Option_2.Visible Then
                Me._Option_2.Text = myrow.Item("T030_A012")
            End If

            Me._Option_3.Visible = myrow.Item("T030_Y013")
            If Me._Option_3.Visible Then
                Me._Option_3.Text = myrow.Item("T030_A013")
            End If

        Next
    End Sub

    Private Sub _Command_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Command_1.Click
        ' The cancel button stores False, and the OK button below stores True, so Cancel reads -1
        ' after OK and 0 after cancel.
        m_Cancel = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub _Command_0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Command_0.Click
        m_Cancel = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub _ImNumber_0_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _ImNumber_0.ValueChanged
        ' sender is late-bound, so its Value is read at run time and truncated to Integer.
        Me.Level = CInt(sender.Value)
    End Sub

    Private Sub _Check_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Check_0.CheckedChanged
        Me.TokutanMeisai = sender.Checked
    End Sub

    Private Sub _Check_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Check_1.CheckedChanged
        Me.Keihi = sender.Checked
    End Sub

    ''' <summary>
    ''' One handler serves all four buttons. Switching buttons raises two events, one for the button
    ''' that turns off and one for the button that turns on, and only the button that turns on is
    ''' acted on.
    ''' </summary>
    Private Sub _Option_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Option_3.CheckedChanged, _Option_2.CheckedChanged, _Option_1.CheckedChanged, _Option_0.CheckedChanged
        Try
            Dim RadioB As RadioButton
            Dim SekiNo As Integer
            RadioB = sender
            If RadioB.Checked Then
                Select Case True
                    Case RadioB.Equals(_Option_0)
                        SekiNo = 0
                    Case RadioB.Equals(_Option_1)
                        SekiNo = 1
                    Case RadioB.Equals(_Option_2)
                        SekiNo = 2
                    Case RadioB.Equals(_Option_3)
                        SekiNo = 3
                End Select
                ' Writes the field directly rather than SekisanNo, so the setter does not set
                ' Checked again and fire this handler a second time.
                int_SekiNo = SekiNo
            End If
        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack trace.
            Throw
        End Try
    End Sub

End Class
