<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class S100F
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents _VSIT_0 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents _VSIT4_0 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
	Friend WithEvents _Label_51 As System.Windows.Forms.Label
	Friend WithEvents _Label_15 As System.Windows.Forms.Label
	Friend WithEvents _Label_12 As System.Windows.Forms.Label
	Friend WithEvents _Label_11 As System.Windows.Forms.Label
	Friend WithEvents _Label_10 As System.Windows.Forms.Label
	Friend WithEvents _Label_25 As System.Windows.Forms.Label
	Friend WithEvents _Label_24 As System.Windows.Forms.Label
	Friend WithEvents _Label_33 As System.Windows.Forms.Label
	Friend WithEvents _Label_30 As System.Windows.Forms.Label
	Friend WithEvents _Label_31 As System.Windows.Forms.Label
	Friend WithEvents _Label_32 As System.Windows.Forms.Label
	Friend WithEvents _Label_45 As System.Windows.Forms.Label
	Friend WithEvents _Label_49 As System.Windows.Forms.Label
	Friend WithEvents _Label_48 As System.Windows.Forms.Label
	Friend WithEvents _Label_47 As System.Windows.Forms.Label
	Friend WithEvents _Label_46 As System.Windows.Forms.Label
	Friend WithEvents _Label_54 As System.Windows.Forms.Label
	Friend WithEvents _Label_53 As System.Windows.Forms.Label
	Friend WithEvents _Label_52 As System.Windows.Forms.Label
	Friend WithEvents _Label_50 As System.Windows.Forms.Label
	Friend WithEvents _Label_600 As System.Windows.Forms.Label
	Friend WithEvents _Label_624 As System.Windows.Forms.Label
	Friend WithEvents _Label_623 As System.Windows.Forms.Label
	Friend WithEvents _Label_622 As System.Windows.Forms.Label
	Friend WithEvents _Label_621 As System.Windows.Forms.Label
	Friend WithEvents _Label_620 As System.Windows.Forms.Label
	Friend WithEvents _Label_619 As System.Windows.Forms.Label
	Friend WithEvents _Label_618 As System.Windows.Forms.Label
	Friend WithEvents _Label_617 As System.Windows.Forms.Label
	Friend WithEvents _Label_616 As System.Windows.Forms.Label
	Friend WithEvents _Label_615 As System.Windows.Forms.Label
	Friend WithEvents _Label_614 As System.Windows.Forms.Label
	Friend WithEvents _Label_613 As System.Windows.Forms.Label
	Friend WithEvents _Label_612 As System.Windows.Forms.Label
	Friend WithEvents _Label_611 As System.Windows.Forms.Label
	Friend WithEvents _Label_610 As System.Windows.Forms.Label
	Friend WithEvents _Label_609 As System.Windows.Forms.Label
	Friend WithEvents _Label_608 As System.Windows.Forms.Label
	Friend WithEvents _Label_607 As System.Windows.Forms.Label
	Friend WithEvents _Label_606 As System.Windows.Forms.Label
	Friend WithEvents _Label_605 As System.Windows.Forms.Label
	Friend WithEvents _Label_604 As System.Windows.Forms.Label
	Friend WithEvents _Label_603 As System.Windows.Forms.Label
	Friend WithEvents _Label_602 As System.Windows.Forms.Label
	Friend WithEvents _Label_601 As System.Windows.Forms.Label
	Friend WithEvents _Label_71 As System.Windows.Forms.Label
	Friend WithEvents _Label_70 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents _Label_55 As System.Windows.Forms.Label
	Friend WithEvents _Label_72 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents _Label_56 As System.Windows.Forms.Label
	'UPGRADE_NOTE: オブジェクト tAppExcel をバインドするときにそのデータ型をバインド先で解決できませんでした。
	Public tAppExcel As Object
    'UPGRADE_NOTE: オブジェクト tBooksExcel をバインドするときにそのデータ型をバインド先で解決できませんでした。
    Public tBooksExcel As Object
    'UPGRADE_NOTE: オブジェクト tBookExcel をバインドするときにそのデータ型をバインド先で解決できませんでした。
    Public tBookExcel As Object
    Public intCancel As Short
    Public intChange As Short
    Public intCls As Short
    Private NumUD As NumericUpDown
    Private blnNumUD As Boolean
#End Region
End Class
