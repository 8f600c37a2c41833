<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calender_setting_form
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.S_date_DataSet = New g2.s_date_DataSet
        Me.S_dateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.S_dateTableAdapter = New g2.s_date_DataSetTableAdapters.s_dateTableAdapter
        Me.TableAdapterManager = New g2.s_date_DataSetTableAdapters.TableAdapterManager
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudNen = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudTuki = New System.Windows.Forms.NumericUpDown
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.dgvDate = New System.Windows.Forms.DataGridView
        Me.colNiti = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colYoubi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colData1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colData2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colData3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colData4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.S_date_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S_dateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTuki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.S_date_DataSet.DataSetName = "s_date_DataSet"
        Me.S_date_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.S_dateBindingSource.DataMember = "s_date"
        Me.S_dateBindingSource.DataSource = Me.S_date_DataSet
        Me.S_dateTableAdapter.ClearBeforeFill = True
        Me.TableAdapterManager.s_dateTableAdapter = Me.S_dateTableAdapter
        Me.TableAdapterManager.UpdateOrder = g2.s_date_DataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.nudNen, Me.Label2, Me.nudTuki, Me.btnSave, Me.btnClose})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(424, 36)
        Me.Label1.Location = New System.Drawing.Point(8, 11)
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.Text = "年："
        Me.nudNen.Location = New System.Drawing.Point(34, 8)
        Me.nudNen.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.nudNen.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.nudNen.Name = "nudNen"
        Me.nudNen.Size = New System.Drawing.Size(60, 19)
        Me.nudNen.Value = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.Label2.Location = New System.Drawing.Point(104, 11)
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.Text = "月："
        Me.nudTuki.Location = New System.Drawing.Point(130, 8)
        Me.nudTuki.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudTuki.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTuki.Name = "nudTuki"
        Me.nudTuki.Size = New System.Drawing.Size(44, 19)
        Me.nudTuki.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.btnSave.Location = New System.Drawing.Point(250, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 24)
        Me.btnSave.Text = "保存"
        Me.btnClose.Location = New System.Drawing.Point(336, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 24)
        Me.btnClose.Text = "閉じる"
        Me.dgvDate.AllowUserToAddRows = False
        Me.dgvDate.AllowUserToDeleteRows = False
        Me.dgvDate.AutoGenerateColumns = False
        Me.dgvDate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNiti, Me.colYoubi, Me.colData1, Me.colData2, Me.colData3, Me.colData4})
        Me.dgvDate.DataSource = Me.S_dateBindingSource
        Me.dgvDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDate.Name = "dgvDate"
        Me.dgvDate.RowHeadersVisible = False
        Me.colNiti.DataPropertyName = "Niti"
        Me.colNiti.HeaderText = "日"
        Me.colNiti.ReadOnly = True
        Me.colNiti.Width = 40
        Me.colYoubi.HeaderText = "曜日"
        Me.colYoubi.ReadOnly = True
        Me.colYoubi.Width = 40
        Me.colData1.DataPropertyName = "Data1"
        Me.colData1.HeaderText = "休日"
        Me.colData1.Width = 50
        Me.colData2.DataPropertyName = "Data2"
        Me.colData2.HeaderText = "曇"
        Me.colData2.Width = 50
        Me.colData3.DataPropertyName = "Data3"
        Me.colData3.HeaderText = "雨"
        Me.colData3.Width = 50
        Me.colData4.DataPropertyName = "Data4"
        Me.colData4.HeaderText = "雪"
        Me.colData4.Width = 50
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 600)
        Me.Controls.Add(Me.dgvDate)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "calender_setting_form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "休日・天候設定"
        CType(Me.S_date_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S_dateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTuki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents S_date_DataSet As g2.s_date_DataSet
    Friend WithEvents S_dateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents S_dateTableAdapter As g2.s_date_DataSetTableAdapters.s_dateTableAdapter
    Friend WithEvents TableAdapterManager As g2.s_date_DataSetTableAdapters.TableAdapterManager
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudNen As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudTuki As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dgvDate As System.Windows.Forms.DataGridView
    Friend WithEvents colNiti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colYoubi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colData1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colData2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colData3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colData4 As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
