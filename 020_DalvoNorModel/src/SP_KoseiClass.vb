''' <summary>
''' Holds one record of string values as auto-implemented properties: C_code_branch, thirty-three
''' SP_code slots in the groups K1–K10, R1–R10, Z1–Z10 and S1–S3, thirty-three name slots in the
''' same groups, and 構成. Values arrive either through the full constructor, which copies every
''' argument across in one pass, or by setting properties one by one after the empty constructor.
''' The class never validates, trims or cross-checks values, so Nothing or empty strings are stored
''' exactly as passed.
''' </summary>
Public Class SP_KoseiClass

	''' <summary>
	''' Leaves all sixty-eight properties as Nothing, so callers on this path must assign each slot
	''' they need; an unset slot reads back as Nothing, not an empty string.
	''' </summary>
	Public Sub New()

	End Sub

	''' <summary>
	''' Every parameter is a String bound by position, so two swapped arguments compile without
	''' warning and silently land in the wrong property; the order is branch, the 33 codes (K, R, Z,
	''' S), the 33 names in the same group order, then 構成. Named arguments avoid this.
	''' </summary>
	Public Sub New(C_code_branch As String, K1_SP_code As String, K2_SP_code As String, K3_SP_code As String, K4_SP_code As String, K5_SP_code As String, K6_SP_code As String, K7_SP_code As String, K8_SP_code As String, K9_SP_code As String, K10_SP_code As String, R1_SP_code As String, R2_SP_code As String, R3_SP_code As String, R4_SP_code As String, R5_SP_code As String, R6_SP_code As String, R7_SP_code As String, R8_SP_code As String, R9_SP_code As String, R10_SP_code As String, Z1_SP_code As String, Z2_SP_code As String, Z3_SP_code As String, Z4_SP_code As String, Z5_SP_code As String, Z6_SP_code As String, Z7_SP_code As String, Z8_SP_code As String, Z9_SP_code As String, Z10_SP_code As String, S1_SP_code As String, S2_SP_code As String, S3_SP_code As String, K1_name As String, K2_name As String, K3_name As String, K4_name As String, K5_name As String, K6_name As String, K7_name As String, K8_name As String, K9_name As String, K10_name As String, R1_name As String, R2_name As String, R3_name As String, R4_name As String, R5_name As String, R6_name As String, R7_name As String, R8_name As String, R9_name As String, R10_name As String, Z1_name As String, Z2_name As String, Z3_name As String, Z4_name As String, Z5_name As String, Z6_name As String, Z7_name As String, Z8_name As String, Z9_name As String, Z10_name As String, S1_name As String, S2_name As String, S3_name As String, 構成 As String)
		' Me. is required because each parameter shadows the property of the same name; without it
		' the parameter would be assigned to itself and the property would stay Nothing.
		Me.C_code_branch = C_code_branch
		Me.K1_SP_code = K1_SP_code
		Me.K2_SP_code = K2_SP_code
		Me.K3_SP_code = K3_SP_code
		Me.K4_SP_code = K4_SP_code
		Me.K5_SP_code = K5_SP_code
		Me.K6_SP_code = K6_SP_code
		Me.K7_SP_code = K7_SP_code
		Me.K8_SP_code = K8_SP_code
		Me.K9_SP_code = K9_SP_code
		Me.K10_SP_code = K10_SP_code
		Me.R1_SP_code = R1_SP_code
		Me.R2_SP_code = R2_SP_code
		Me.R3_SP_code = R3_SP_code
		Me.R4_SP_code = R4_SP_code
		Me.R5_SP_code = R5_SP_code
		Me.R6_SP_code = R6_SP_code
		Me.R7_SP_code = R7_SP_code
		Me.R8_SP_code = R8_SP_code
		Me.R9_SP_code = R9_SP_code
		Me.R10_SP_code = R10_SP_code
		Me.Z1_SP_code = Z1_SP_code
		Me.Z2_SP_code = Z2_SP_code
		Me.Z3_SP_code = Z3_SP_code
		Me.Z4_SP_code = Z4_SP_code
		Me.Z5_SP_code = Z5_SP_code
		Me.Z6_SP_code = Z6_SP_code
		Me.Z7_SP_code = Z7_SP_code
		Me.Z8_SP_code = Z8_SP_code
		Me.Z9_SP_code = Z9_SP_code
		Me.Z10_SP_code = Z10_SP_code
		Me.S1_SP_code = S1_SP_code
		Me.S2_SP_code = S2_SP_code
		Me.S3_SP_code = S3_SP_code
		' Names follow the same K, R, Z, S order as the codes, so K3_name pairs with K3_SP_code
		' only by naming; nothing here ties a code to its name.
		Me.K1_name = K1_name
		Me.K2_name = K2_name
		Me.K3_name = K3_name
		Me.K4_name = K4_name
		Me.K5_name = K5_name
		Me.K6_name = K6_name
		Me.K7_name = K7_name
		Me.K8_name = K8_name
		Me.K9_name = K9_name
		Me.K10_name = K10_name
		Me.R1_name = R1_name
		Me.R2_name = R2_name
		Me.R3_name = R3_name
		Me.R4_name = R4_name
		Me.R5_name = R5_name
		Me.R6_name = R6_name
		Me.R7_name = R7_name
		Me.R8_name = R8_name
		Me.R9_name = R9_name
		Me.R10_name = R10_name
		Me.Z1_name = Z1_name
		Me.Z2_name = Z2_name
		Me.Z3_name = Z3_name
		Me.Z4_name = Z4_name
		Me.Z5_name = Z5_name
		Me.Z6_name = Z6_name
		Me.Z7_name = Z7_name
		Me.Z8_name = Z8_name
		Me.Z9_name = Z9_name
		Me.Z10_name = Z10_name
		Me.S1_name = S1_name
		Me.S2_name = S2_name
		Me.S3_name = S3_name
		Me.構成 = 構成
	End Sub
	''' <summary>
	''' Auto-implemented with no checks, so a later setter call simply replaces whatever the
	''' constructor stored.
	''' </summary>
	Public Property C_code_branch As String

	Public Property K1_SP_code As String

	Public Property K2_SP_code As String

	Public Property K3_SP_code As String

	Public Property K4_SP_code As String

	Public Property K5_SP_code As String

	Public Property K6_SP_code As String

	Public Property K7_SP_code As String

	Public Property K8_SP_code As String

	Public Property K9_SP_code As String

	Public Property K10_SP_code As String

	Public Property R1_SP_code As String

	Public Property R2_SP_code As String

	Public Property R3_SP_code As String

	Public Property R4_SP_code As String

	Public Property R5_SP_code As String

	Public Property R6_SP_code As String

	Public Property R7_SP_code As String

	Public Property R8_SP_code As String

	Public Property R9_SP_code As String

	Public Property R10_SP_code As String

	Public Property Z1_SP_code As String

	Public Property Z2_SP_code As String

	Public Property Z3_SP_code As String

	Public Property Z4_SP_code As String

	Public Property Z5_SP_code As String

	Public Property Z6_SP_code As String

	Public Property Z7_SP_code As String

	Public Property Z8_SP_code As String

	Public Property Z9_SP_code As String

	Public Property Z10_SP_code As String

	''' <summary>
	''' The S group has three slots, not ten as in K, R and Z, so a loop over slot numbers must stop
	''' at 3 here.
	''' </summary>
	Public Property S1_SP_code As String

	Public Property S2_SP_code As String

	Public Property S3_SP_code As String

	Public Property K1_name As String

	Public Property K2_name As String

	Public Property K3_name As String

	Public Property K4_name As String

	Public Property K5_name As String

	Public Property K6_name As String

	Public Property K7_name As String

	Public Property K8_name As String

	Public Property K9_name As String

	Public Property K10_name As String

	Public Property R1_name As String

	Public Property R2_name As String

	Public Property R3_name As String

	Public Property R4_name As String

	Public Property R5_name As String

	Public Property R6_name As String

	Public Property R7_name As String

	Public Property R8_name As String

	Public Property R9_name As String

	Public Property R10_name As String

	Public Property Z1_name As String

	Public Property Z2_name As String

	Public Property Z3_name As String

	Public Property Z4_name As String

	Public Property Z5_name As String

	Public Property Z6_name As String

	Public Property Z7_name As String

	Public Property Z8_name As String

	Public Property Z9_name As String

	Public Property Z10_name As String

	''' <summary>
	''' As with the codes, there is no S4 to S10 name.
	''' </summary>
	Public Property S1_name As String

	Public Property S2_name As String

	Public Property S3_name As String

	''' <summary>
	''' A single ungrouped value per record, passed as the last constructor argument.
	''' </summary>
	Public Property 構成 As String

End Class
