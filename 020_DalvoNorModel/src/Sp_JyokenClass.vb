''' <summary>
''' Holds fifteen numbered name and data string pairs, plus a branch code, a remark string, two
''' integers and a condition value. The full constructor takes all fifteen names first and then all
''' fifteen data values, so its arguments are not interleaved by pair, and a shifted position
''' silently swaps fields. Its 条件 parameter is an Integer turned into text with CStr, so 3 is stored
''' as "3", while setting the property directly accepts any string. The parameterless constructor
''' leaves the strings as Nothing and both integers at zero, for property-by-property filling.
''' </summary>
Public Class Sp_JyokenClass
	Public Property C_code_branch As String
	Public Property J1_name As String
	Public Property J2_name As String
	Public Property J3_name As String
	Public Property J4_name As String
	Public Property J5_name As String
	Public Property J6_name As String
	Public Property J7_name As String
	Public Property J8_name As String
	Public Property J9_name As String
	Public Property J10_name As String
	Public Property J11_name As String
	Public Property J12_name As String
	Public Property J13_name As String
	Public Property J14_name As String
	Public Property J15_name As String
	Public Property J1_data As String
	Public Property J2_data As String
	Public Property J3_data As String
	Public Property J4_data As String
	Public Property J5_data As String
	Public Property J6_data As String
	Public Property J7_data As String
	Public Property J8_data As String
	Public Property J9_data As String
	Public Property J10_data As String
	Public Property J11_data As String
	Public Property J12_data As String
	Public Property J13_data As String
	Public Property J14_data As String
	Public Property J15_data As String
	Public Property Rem2 As String
	Public Property 構成番号 As Integer
	Public Property 構成比番号 As Integer
	Public Property 条件 As String

	Public Sub New()

	End Sub
	Public Sub New(C_code_branch As String,
					J1_name As String,
					J2_name As String,
					J3_name As String,
					J4_name As String,
					J5_name As String,
					J6_name As String,
					J7_name As String,
					J8_name As String,
					J9_name As String,
					J10_name As String,
					J11_name As String,
					J12_name As String,
					J13_name As String,
					J14_name As String,
					J15_name As String,
					J1_data As String,
					J2_data As String,
					J3_data As String,
					J4_data As String,
					J5_data As String,
					J6_data As String,
					J7_data As String,
					J8_data As String,
					J9_data As String,
					J10_data As String,
					J11_data As String,
					J12_data As String,
					J13_data As String,
					J14_data As String,
					J15_data As String,
					Rem2 As String,
					構成番号 As Integer,
					構成比番号 As Integer,
					条件 As Integer
					)
		Me.C_code_branch = C_code_branch
		Me.J1_name = J1_name
		Me.J2_name = J2_name
		Me.J3_name = J3_name
		Me.J4_name = J4_name
		Me.J5_name = J5_name
		Me.J6_name = J6_name
		Me.J7_name = J7_name
		Me.J8_name = J8_name
		Me.J9_name = J9_name
		Me.J10_name = J10_name
		Me.J11_name = J11_name
		Me.J12_name = J12_name
		Me.J13_name = J13_name
		Me.J14_name = J14_name
		Me.J15_name = J15_name
		Me.J1_data = J1_data
		Me.J2_data = J2_data
		Me.J3_data = J3_data
		Me.J4_data = J4_data
		Me.J5_data = J5_data
		Me.J6_data = J6_data
		Me.J7_data = J7_data
		Me.J8_data = J8_data
		Me.J9_data = J9_data
		Me.J10_data = J10_data
		Me.J11_data = J11_data
		Me.J12_data = J12_data
		Me.J13_data = J13_data
		Me.J14_data = J14_data
		Me.J15_data = J15_data
		Me.Rem2 = Rem2
		Me.構成番号 = 構成番号
		Me.構成比番号 = 構成比番号
		Me.条件 = CStr(条件)
	End Sub
End Class
