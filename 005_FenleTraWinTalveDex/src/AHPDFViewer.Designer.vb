<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AHPDFViewer
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonFirstPage = New System.Windows.Forms.Button()
        Me.ButtonPrevPage = New System.Windows.Forms.Button()
        Me.ButtonNextPage = New System.Windows.Forms.Button()
        Me.ButtonLast = New System.Windows.Forms.Button()
        Me.TextBoxCurrentPage = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelTotalPageCount = New System.Windows.Forms.Label()
        Me.PanelPageCtrlMenu = New System.Windows.Forms.Panel()
        Me.NumericUpDownZoom = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButtonFitPage = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFitWidth = New System.Windows.Forms.RadioButton()
        Me.CheckBoxThumnailVisible = New System.Windows.Forms.CheckBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.ButtonKensaku = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_RotL = New System.Windows.Forms.Button()
        Me.Button_RotR = New System.Windows.Forms.Button()
        Me.SplitContainerPDFViewer = New System.Windows.Forms.SplitContainer()
        Me.PanelPrintMenu = New System.Windows.Forms.Panel()
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.Panel_PageControl = New System.Windows.Forms.Panel()
        Me.Panel_StyleMode = New System.Windows.Forms.Panel()
        Me.Panel_ZoomChange = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel_Menu = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel_Thumnail = New System.Windows.Forms.Panel()
        Me.Panel_Kensaku = New System.Windows.Forms.Panel()
        Me.Panel_Rotation = New System.Windows.Forms.Panel()
        CType(Me.NumericUpDownZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerPDFViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerPDFViewer.SuspendLayout()
        Me.PanelPrintMenu.SuspendLayout()
        Me.PanelMenu.SuspendLayout()
        Me.Panel_PageControl.SuspendLayout()
        Me.Panel_StyleMode.SuspendLayout()
        Me.Panel_ZoomChange.SuspendLayout()
        Me.FlowLayoutPanel_Menu.SuspendLayout()
        Me.Panel_Thumnail.SuspendLayout()
        Me.Panel_Kensaku.SuspendLayout()
        Me.Panel_Rotation.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonFirstPage
        '
        Me.ButtonFirstPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonFirstPage.Location = New System.Drawing.Point(5, 8)
        Me.ButtonFirstPage.Name = "ButtonFirstPage"
        Me.ButtonFirstPage.Size = New System.Drawing.Size(30, 30)
        Me.ButtonFirstPage.TabIndex = 0
        Me.ButtonFirstPage.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.ButtonFirstPage, "先頭ページに移動")
        Me.ButtonFirstPage.UseVisualStyleBackColor = True
        '
        'ButtonPrevPage
        '
        Me.ButtonPrevPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrevPage.Location = New System.Drawing.Point(40, 8)
        Me.ButtonPrevPage.Name = "ButtonPrevPage"
        Me.ButtonPrevPage.Size = New System.Drawing.Size(30, 30)
        Me.ButtonPrevPage.TabIndex = 0
        Me.ButtonPrevPage.Text = "<"
        Me.ToolTip1.SetToolTip(Me.ButtonPrevPage, "前のページに移動")
        Me.ButtonPrevPage.UseVisualStyleBackColor = True
        '
        'ButtonNextPage
        '
        Me.ButtonNextPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNextPage.Location = New System.Drawing.Point(80, 8)
        Me.ButtonNextPage.Name = "ButtonNextPage"
        Me.ButtonNextPage.Size = New System.Drawing.Size(30, 30)
        Me.ButtonNextPage.TabIndex = 0
        Me.ButtonNextPage.Text = ">"
        Me.ToolTip1.SetToolTip(Me.ButtonNextPage, "次のページに移動")
        Me.ButtonNextPage.UseVisualStyleBackColor = True
        '
        'ButtonLast
        '
        Me.ButtonLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLast.Location = New System.Drawing.Point(115, 8)
        Me.ButtonLast.Name = "ButtonLast"
        Me.ButtonLast.Size = New System.Drawing.Size(30, 30)
        Me.ButtonLast.TabIndex = 0
        Me.ButtonLast.Text = ">>"
        Me.ToolTip1.SetToolTip(Me.ButtonLast, "最終ページに移動")
        Me.ButtonLast.UseVisualStyleBackColor = True
        '
        'TextBoxCurrentPage
        '
        Me.TextBoxCurrentPage.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBoxCurrentPage.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCurrentPage.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBoxCurrentPage.Location = New System.Drawing.Point(155, 11)
        Me.TextBoxCurrentPage.Name = "TextBoxCurrentPage"
        Me.TextBoxCurrentPage.Size = New System.Drawing.Size(50, 26)
        Me.TextBoxCurrentPage.TabIndex = 1
        Me.TextBoxCurrentPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBoxCurrentPage, "現在のページ")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(205, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 19)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "/"
        '
        'LabelTotalPageCount
        '
        Me.LabelTotalPageCount.AutoSize = True
        Me.LabelTotalPageCount.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTotalPageCount.Location = New System.Drawing.Point(215, 14)
        Me.LabelTotalPageCount.Name = "LabelTotalPageCount"
        Me.LabelTotalPageCount.Size = New System.Drawing.Size(18, 19)
        Me.LabelTotalPageCount.TabIndex = 5
        Me.LabelTotalPageCount.Text = "0"
        Me.LabelTotalPageCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelPageCtrlMenu
        '
        Me.PanelPageCtrlMenu.BackColor = System.Drawing.Color.White
        Me.PanelPageCtrlMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPageCtrlMenu.Location = New System.Drawing.Point(0, 0)
        Me.PanelPageCtrlMenu.Name = "PanelPageCtrlMenu"
        Me.PanelPageCtrlMenu.Size = New System.Drawing.Size(982, 0)
        Me.PanelPageCtrlMenu.TabIndex = 6
        Me.PanelPageCtrlMenu.Visible = False
        '
        'NumericUpDownZoom
        '
        Me.NumericUpDownZoom.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownZoom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumericUpDownZoom.Location = New System.Drawing.Point(43, 11)
        Me.NumericUpDownZoom.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDownZoom.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownZoom.Name = "NumericUpDownZoom"
        Me.NumericUpDownZoom.Size = New System.Drawing.Size(60, 26)
        Me.NumericUpDownZoom.TabIndex = 16
        Me.NumericUpDownZoom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NumericUpDownZoom, "表示倍率を設定します。")
        Me.NumericUpDownZoom.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.NumericUpDownZoom.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(105, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 19)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "％"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "倍率"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButtonFitPage
        '
        Me.RadioButtonFitPage.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonFitPage.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.RadioButtonFitPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonFitPage.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonFitPage.Location = New System.Drawing.Point(110, 8)
        Me.RadioButtonFitPage.Name = "RadioButtonFitPage"
        Me.RadioButtonFitPage.Size = New System.Drawing.Size(100, 30)
        Me.RadioButtonFitPage.TabIndex = 12
        Me.RadioButtonFitPage.Text = "全体表示"
        Me.RadioButtonFitPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButtonFitPage, "ページ全体が表示される倍率で表示します。")
        Me.RadioButtonFitPage.UseVisualStyleBackColor = True
        '
        'RadioButtonFitWidth
        '
        Me.RadioButtonFitWidth.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonFitWidth.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightGray
        Me.RadioButtonFitWidth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonFitWidth.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonFitWidth.Location = New System.Drawing.Point(5, 8)
        Me.RadioButtonFitWidth.Name = "RadioButtonFitWidth"
        Me.RadioButtonFitWidth.Size = New System.Drawing.Size(100, 30)
        Me.RadioButtonFitWidth.TabIndex = 11
        Me.RadioButtonFitWidth.Text = "幅に合わせる"
        Me.RadioButtonFitWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButtonFitWidth, "幅に合わせた倍率で表示します。")
        Me.RadioButtonFitWidth.UseVisualStyleBackColor = True
        '
        'CheckBoxThumnailVisible
        '
        Me.CheckBoxThumnailVisible.AutoSize = True
        Me.CheckBoxThumnailVisible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxThumnailVisible.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxThumnailVisible.Location = New System.Drawing.Point(2, 11)
        Me.CheckBoxThumnailVisible.Margin = New System.Windows.Forms.Padding(1)
        Me.CheckBoxThumnailVisible.Name = "CheckBoxThumnailVisible"
        Me.CheckBoxThumnailVisible.Size = New System.Drawing.Size(114, 23)
        Me.CheckBoxThumnailVisible.TabIndex = 10
        Me.CheckBoxThumnailVisible.Text = "サムネイル表示"
        Me.ToolTip1.SetToolTip(Me.CheckBoxThumnailVisible, "ページのサムネイルを表示します")
        Me.CheckBoxThumnailVisible.UseVisualStyleBackColor = True
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(133, 0)
        Me.TrackBar1.Maximum = 200
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(115, 45)
        Me.TrackBar1.TabIndex = 9
        Me.TrackBar1.TickFrequency = 25
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrackBar1.Value = 100
        '
        'ButtonKensaku
        '
        Me.ButtonKensaku.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonKensaku.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonKensaku.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonKensaku.Location = New System.Drawing.Point(3, 8)
        Me.ButtonKensaku.Margin = New System.Windows.Forms.Padding(1)
        Me.ButtonKensaku.MaximumSize = New System.Drawing.Size(100, 30)
        Me.ButtonKensaku.Name = "ButtonKensaku"
        Me.ButtonKensaku.Size = New System.Drawing.Size(100, 30)
        Me.ButtonKensaku.TabIndex = 8
        Me.ButtonKensaku.Text = "検索"
        Me.ToolTip1.SetToolTip(Me.ButtonKensaku, "検索ができます。")
        Me.ButtonKensaku.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrint.Font = New System.Drawing.Font("Meiryo UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonPrint.Image = My.Resources.Resources.Printer_32px
        Me.ButtonPrint.Location = New System.Drawing.Point(5, 8)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(50, 30)
        Me.ButtonPrint.TabIndex = 17
        Me.ButtonPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.ButtonPrint, "印刷します")
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'Button_RotL
        '
        Me.Button_RotL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RotL.Location = New System.Drawing.Point(5, 8)
        Me.Button_RotL.Name = "Button_RotL"
        Me.Button_RotL.Size = New System.Drawing.Size(70, 30)
        Me.Button_RotL.TabIndex = 1
        Me.Button_RotL.Text = "左回転"
        Me.ToolTip1.SetToolTip(Me.Button_RotL, "左に90度回転")
        Me.Button_RotL.UseVisualStyleBackColor = True
        '
        'Button_RotR
        '
        Me.Button_RotR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RotR.Location = New System.Drawing.Point(80, 8)
        Me.Button_RotR.Name = "Button_RotR"
        Me.Button_RotR.Size = New System.Drawing.Size(70, 30)
        Me.Button_RotR.TabIndex = 2
        Me.Button_RotR.Text = "右回転"
        Me.ToolTip1.SetToolTip(Me.Button_RotR, "右に90度回転")
        Me.Button_RotR.UseVisualStyleBackColor = True
        '
        'SplitContainerPDFViewer
        '
        Me.SplitContainerPDFViewer.BackColor = System.Drawing.Color.White
        Me.SplitContainerPDFViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainerPDFViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerPDFViewer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerPDFViewer.Location = New System.Drawing.Point(0, 96)
        Me.SplitContainerPDFViewer.Name = "SplitContainerPDFViewer"
        Me.SplitContainerPDFViewer.Panel1MinSize = 0
        Me.SplitContainerPDFViewer.Size = New System.Drawing.Size(984, 666)
        Me.SplitContainerPDFViewer.SplitterDistance = 25
        Me.SplitContainerPDFViewer.SplitterWidth = 1
        Me.SplitContainerPDFViewer.TabIndex = 8
        '
        'PanelPrintMenu
        '
        Me.PanelPrintMenu.BackColor = System.Drawing.Color.White
        Me.PanelPrintMenu.Controls.Add(Me.ButtonPrint)
        Me.PanelPrintMenu.Location = New System.Drawing.Point(1, 1)
        Me.PanelPrintMenu.Margin = New System.Windows.Forms.Padding(1)
        Me.PanelPrintMenu.Name = "PanelPrintMenu"
        Me.PanelPrintMenu.Size = New System.Drawing.Size(60, 46)
        Me.PanelPrintMenu.TabIndex = 18
        '
        'PanelMenu
        '
        Me.PanelMenu.BackColor = System.Drawing.Color.White
        Me.PanelMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMenu.Controls.Add(Me.PanelPageCtrlMenu)
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMenu.Location = New System.Drawing.Point(0, 0)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(984, 0)
        Me.PanelMenu.TabIndex = 9
        Me.PanelMenu.Visible = False
        '
        'Panel_PageControl
        '
        Me.Panel_PageControl.Controls.Add(Me.LabelTotalPageCount)
        Me.Panel_PageControl.Controls.Add(Me.ButtonFirstPage)
        Me.Panel_PageControl.Controls.Add(Me.ButtonPrevPage)
        Me.Panel_PageControl.Controls.Add(Me.ButtonNextPage)
        Me.Panel_PageControl.Controls.Add(Me.ButtonLast)
        Me.Panel_PageControl.Controls.Add(Me.TextBoxCurrentPage)
        Me.Panel_PageControl.Controls.Add(Me.Label1)
        Me.Panel_PageControl.Location = New System.Drawing.Point(63, 1)
        Me.Panel_PageControl.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel_PageControl.Name = "Panel_PageControl"
        Me.Panel_PageControl.Size = New System.Drawing.Size(260, 46)
        Me.Panel_PageControl.TabIndex = 17
        '
        'Panel_StyleMode
        '
        Me.Panel_StyleMode.Controls.Add(Me.RadioButtonFitPage)
        Me.Panel_StyleMode.Controls.Add(Me.RadioButtonFitWidth)
        Me.Panel_StyleMode.Location = New System.Drawing.Point(325, 1)
        Me.Panel_StyleMode.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel_StyleMode.Name = "Panel_StyleMode"
        Me.Panel_StyleMode.Size = New System.Drawing.Size(215, 46)
        Me.Panel_StyleMode.TabIndex = 18
        '
        'Panel_ZoomChange
        '
        Me.Panel_ZoomChange.Controls.Add(Me.Label2)
        Me.Panel_ZoomChange.Controls.Add(Me.TrackBar1)
        Me.Panel_ZoomChange.Controls.Add(Me.Label3)
        Me.Panel_ZoomChange.Controls.Add(Me.NumericUpDownZoom)
        Me.Panel_ZoomChange.Location = New System.Drawing.Point(542, 1)
        Me.Panel_ZoomChange.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel_ZoomChange.Name = "Panel_ZoomChange"
        Me.Panel_ZoomChange.Size = New System.Drawing.Size(250, 46)
        Me.Panel_ZoomChange.TabIndex = 19
        '
        'FlowLayoutPanel_Menu
        '
        Me.FlowLayoutPanel_Menu.AutoSize = True
        Me.FlowLayoutPanel_Menu.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel_Menu.Controls.Add(Me.PanelPrintMenu)
        Me.FlowLayoutPanel_Menu.Controls.Add(Me.Panel_PageControl)
        Me.FlowLayoutPanel_Menu.Controls.Add(Me.Panel_StyleMode)
        Me.FlowLayoutPanel_Menu.Controls.Add(Me.Panel_ZoomChange)
        Me.FlowLayoutPanel_Menu.Controls.Add(Me.Panel_Thumnail)
        Me.FlowLayoutPanel_Menu.Controls.Add(Me.Panel_Kensaku)
        Me.FlowLayoutPanel_Menu.Controls.Add(Me.Panel_Rotation)
        Me.FlowLayoutPanel_Menu.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel_Menu.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel_Menu.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel_Menu.Name = "FlowLayoutPanel_Menu"
        Me.FlowLayoutPanel_Menu.Size = New System.Drawing.Size(984, 96)
        Me.FlowLayoutPanel_Menu.TabIndex = 10
        '
        'Panel_Thumnail
        '
        Me.Panel_Thumnail.Controls.Add(Me.CheckBoxThumnailVisible)
        Me.Panel_Thumnail.Location = New System.Drawing.Point(794, 1)
        Me.Panel_Thumnail.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel_Thumnail.Name = "Panel_Thumnail"
        Me.Panel_Thumnail.Size = New System.Drawing.Size(117, 46)
        Me.Panel_Thumnail.TabIndex = 20
        '
        'Panel_Kensaku
        '
        Me.Panel_Kensaku.Controls.Add(Me.ButtonKensaku)
        Me.Panel_Kensaku.Location = New System.Drawing.Point(1, 49)
        Me.Panel_Kensaku.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel_Kensaku.Name = "Panel_Kensaku"
        Me.Panel_Kensaku.Size = New System.Drawing.Size(105, 46)
        Me.Panel_Kensaku.TabIndex = 21
        '
        'Panel_Rotation
        '
        Me.Panel_Rotation.Controls.Add(Me.Button_RotR)
        Me.Panel_Rotation.Controls.Add(Me.Button_RotL)
        Me.Panel_Rotation.Location = New System.Drawing.Point(108, 49)
        Me.Panel_Rotation.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel_Rotation.Name = "Panel_Rotation"
        Me.Panel_Rotation.Size = New System.Drawing.Size(155, 46)
        Me.Panel_Rotation.TabIndex = 22
        '
        'AHPDFViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 762)
        Me.Controls.Add(Me.SplitContainerPDFViewer)
        Me.Controls.Add(Me.FlowLayoutPanel_Menu)
        Me.Controls.Add(Me.PanelMenu)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AHPDFViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設計書閲覧"
        CType(Me.NumericUpDownZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerPDFViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerPDFViewer.ResumeLayout(False)
        Me.PanelPrintMenu.ResumeLayout(False)
        Me.PanelMenu.ResumeLayout(False)
        Me.Panel_PageControl.ResumeLayout(False)
        Me.Panel_PageControl.PerformLayout()
        Me.Panel_StyleMode.ResumeLayout(False)
        Me.Panel_ZoomChange.ResumeLayout(False)
        Me.Panel_ZoomChange.PerformLayout()
        Me.FlowLayoutPanel_Menu.ResumeLayout(False)
        Me.Panel_Thumnail.ResumeLayout(False)
        Me.Panel_Thumnail.PerformLayout()
        Me.Panel_Kensaku.ResumeLayout(False)
        Me.Panel_Rotation.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonFirstPage As System.Windows.Forms.Button
    Friend WithEvents ButtonPrevPage As System.Windows.Forms.Button
    Friend WithEvents ButtonLast As System.Windows.Forms.Button
    Friend WithEvents TextBoxCurrentPage As System.Windows.Forms.TextBox
    Friend WithEvents ButtonNextPage As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalPageCount As System.Windows.Forms.Label
    Friend WithEvents PanelPageCtrlMenu As System.Windows.Forms.Panel
    Friend WithEvents ButtonKensaku As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainerPDFViewer As System.Windows.Forms.SplitContainer
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBoxThumnailVisible As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonFitPage As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFitWidth As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownZoom As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents PanelPrintMenu As System.Windows.Forms.Panel
    Friend WithEvents PanelMenu As System.Windows.Forms.Panel
    Friend WithEvents Panel_PageControl As System.Windows.Forms.Panel
    Friend WithEvents Panel_StyleMode As System.Windows.Forms.Panel
    Friend WithEvents Panel_ZoomChange As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel_Menu As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel_Thumnail As System.Windows.Forms.Panel
    Friend WithEvents Panel_Kensaku As System.Windows.Forms.Panel
    Friend WithEvents Panel_Rotation As System.Windows.Forms.Panel
    Friend WithEvents Button_RotR As System.Windows.Forms.Button
    Friend WithEvents Button_RotL As System.Windows.Forms.Button

End Class
