Partial Friend Class S100F
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents _Command_2 As System.Windows.Forms.Button
	Public WithEvents _Command_1 As System.Windows.Forms.Button
	Public WithEvents _Command_0 As System.Windows.Forms.Button
	Public WithEvents _VSE_0 As System.Windows.Forms.Panel
	Public WithEvents _VSET4_0 As System.Windows.Forms.Panel
	Public WithEvents _VSET4_1 As System.Windows.Forms.Panel
	Public WithEvents _Check_51 As System.Windows.Forms.CheckBox
	Public WithEvents _Combo_12 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_11 As System.Windows.Forms.ComboBox
	Public WithEvents _Option15_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option15_0 As System.Windows.Forms.RadioButton
	Public WithEvents VSET15 As System.Windows.Forms.Panel
	Public WithEvents _Command_10 As System.Windows.Forms.Button
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_12 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _VSET_0 As System.Windows.Forms.Panel
	Public WithEvents _Command_23 As System.Windows.Forms.Button
	Public WithEvents _Command_22 As System.Windows.Forms.Button
	Public WithEvents _Command_21 As System.Windows.Forms.Button
	Public WithEvents _Command_20 As System.Windows.Forms.Button
	Public WithEvents _Label_21 As System.Windows.Forms.Label
	Public WithEvents _Label_20 As System.Windows.Forms.Label
	Public WithEvents _Label_22 As System.Windows.Forms.Label
	Public WithEvents _Label_23 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _VSET_1 As System.Windows.Forms.Panel
	Public WithEvents _Check_30 As System.Windows.Forms.CheckBox
	Public WithEvents _Option30_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option30_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Check30_0 As System.Windows.Forms.CheckBox
	Public WithEvents _VSET3_0 As System.Windows.Forms.Panel
	Public WithEvents _Check31_0 As System.Windows.Forms.CheckBox
	Public WithEvents _Option31_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option31_0 As System.Windows.Forms.RadioButton
	Public WithEvents _VSET3_1 As System.Windows.Forms.Panel
	Public WithEvents _Option32_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option32_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Check32_0 As System.Windows.Forms.CheckBox
	Public WithEvents _VSET3_2 As System.Windows.Forms.Panel
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents _VSET_2 As System.Windows.Forms.Panel
	Public WithEvents _Combo_47 As System.Windows.Forms.ComboBox
	Public WithEvents _Check_48 As System.Windows.Forms.CheckBox
	Public WithEvents _Check_43 As System.Windows.Forms.CheckBox
	Public WithEvents _Check_42 As System.Windows.Forms.CheckBox
	Public WithEvents _Option42_4 As System.Windows.Forms.RadioButton
	Public WithEvents _Option42_3 As System.Windows.Forms.RadioButton
	Public WithEvents _Option42_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option42_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option42_0 As System.Windows.Forms.RadioButton
	Public WithEvents _VSE_42 As System.Windows.Forms.Panel
	Public WithEvents _Command_42 As System.Windows.Forms.Button
	Public WithEvents _Option41_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option41_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Command_41 As System.Windows.Forms.Button
	Public WithEvents _Command_40 As System.Windows.Forms.Button
	Public WithEvents _NumericUpDown_41 As System.Windows.Forms.NumericUpDown
	Public WithEvents _NumericUpDown_45 As System.Windows.Forms.NumericUpDown
	Public WithEvents _NumericUpDown_49 As System.Windows.Forms.NumericUpDown
	Public WithEvents _NumericUpDown_46 As System.Windows.Forms.NumericUpDown
	Public WithEvents _NumericUpDown_100 As System.Windows.Forms.NumericUpDown
	Public WithEvents _Label4_2 As System.Windows.Forms.Label
	Public WithEvents _Label_44 As System.Windows.Forms.Label
	Public WithEvents _Label_43 As System.Windows.Forms.Label
	Public WithEvents _Label_42 As System.Windows.Forms.Label
	Public WithEvents _Label_41 As System.Windows.Forms.Label
	Public WithEvents _Label_40 As System.Windows.Forms.Label
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents _Label4_0 As System.Windows.Forms.Label
	Public WithEvents _VSET_3 As System.Windows.Forms.Panel
	Public WithEvents _Command_60 As System.Windows.Forms.Button
	Public WithEvents _Combo_624 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_623 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_622 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_621 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo_620 As System.Windows.Forms.ComboBox
#End Region 
End Class
