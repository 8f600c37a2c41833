''' <summary>
''' Holds one record of 46 string properties: a code and standard price, four groups of percentage
''' values, and some trailing flag and text fields. Nothing is parsed or checked, so numbers and
''' empty values pass through exactly as given. The full constructor fills 44 of the properties by
''' position. The empty constructor leaves every property Nothing, for callers that set properties
''' one by one.
''' </summary>
Public Class SP_KoseihiClass

    ''' <summary>
    ''' First positional argument of the full constructor. It is stored as given, with no trimming
    ''' or format check.
    ''' </summary>
    Public Property C_code_branch As String

    ''' <summary>
    ''' Kept as String, so a caller must convert it before doing arithmetic. An empty or non-numeric
    ''' value is accepted here without error.
    ''' </summary>
    Public Property Standard_price As String

    ''' <summary>
    ''' Leads the first percentage group, followed by k1 to k10. The groups led by Roumu, Zairyou
    ''' and Shijou follow the same pattern, with ten, ten and three numbered entries.
    ''' </summary>
    Public Property kikai_Percentage As String

    Public Property k1_Percentage As String

    Public Property k2_Percentage As String

    Public Property k3_Percentage As String

    Public Property k4_Percentage As String

    Public Property k5_Percentage As String

    Public Property k6_Percentage As String

    Public Property k7_Percentage As String

    Public Property k8_Percentage As String

    Public Property k9_Percentage As String

    Public Property k10_Percentage As String

    ''' <summary>
    ''' Second group: this value, then R1 to R10, in the same order as the constructor parameters.
    ''' </summary>
    Public Property Roumu_Percentage As String

    Public Property R1_Percentage As String

    Public Property R2_Percentage As String

    Public Property R3_Percentage As String

    Public Property R4_Percentage As String

    Public Property R5_Percentage As String

    Public Property R6_Percentage As String

    Public Property R7_Percentage As String

    Public Property R8_Percentage As String

    Public Property R9_Percentage As String

    Public Property R10_Percentage As String

    ''' <summary>
    ''' Third group: this value, then Z1 to Z10.
    ''' </summary>
    Public Property Zairyou_Percentage As String

    Public Property Z1_Percentage As String

    Public Property Z2_Percentage As String

    Public Property Z3_Percentage As String

    Public Property Z4_Percentage As String

    Public Property Z5_Percentage As String

    Public Property Z6_Percentage As String

    Public Property Z7_Percentage As String

    Public Property Z8_Percentage As String

    Public Property Z9_Percentage As String

    Public Property Z10_Percentage As String

    ''' <summary>
    ''' Fourth and shortest group: this value, then only S1 to S3.
    ''' </summary>
    Public Property Shijou_Percentage As String

    Public Property S1_Percentage As String

    Public Property S2_Percentage As String

    Public Property S3_Percentage As String

    ''' <summary>
    ''' Flag, Rem1, Itiran, Tanka and 構成比 are the last five constructor parameters, in that order.
    ''' </summary>
    Public Property Flag As String

    Public Property Rem1 As String

    Public Property Itiran As String

    Public Property Tanka As String

    Public Property 構成比 As String

    ''' <summary>
    ''' SekouNissu and ShiryoPage are not constructor parameters. Both stay Nothing unless a caller
    ''' assigns them after construction.
    ''' </summary>
    Public Property SekouNissu As String

    Public Property ShiryoPage As String


    ''' <summary>
    ''' Every parameter is a String and is matched by position only. Swapping two arguments still
    ''' compiles and silently stores values in the wrong properties.
    ''' </summary>
    Public Sub New(C_code_branch As String, Standard_price As String, kikai_Percentage As String, k1_Percentage As String, k2_Percentage As String, k3_Percentage As String, k4_Percentage As String, k5_Percentage As String, k6_Percentage As String, k7_Percentage As String, k8_Percentage As String, k9_Percentage As String, k10_Percentage As String, Roumu_Percentage As String, R1_Percentage As String, R2_Percentage As String, R3_Percentage As String, R4_Percentage As String, R5_Percentage As String, R6_Percentage As String, R7_Percentage As String, R8_Percentage As String, R9_Percentage As String, R10_Percentage As String, Zairyou_Percentage As String, Z1_Percentage As String, Z2_Percentage As String, Z3_Percentage As String, Z4_Percentage As String, Z5_Percentage As String, Z6_Percentage As String, Z7_Percentage As String, Z8_Percentage As String, Z9_Percentage As String, Z10_Percentage As String, Shijou_Percentage As String, S1_Percentage As String, S2_Percentage As String, S3_Percentage As String, Flag As String, Rem1 As String, Itiran As String, Tanka As String, 構成比 As String)
        ' Visual Basic names are case-insensitive and each parameter shadows the property of the
        ' same name. Me. is required here; without it, each line would assign the parameter to
        ' itself and leave the property Nothing.
        Me.C_code_branch = C_code_branch
        Me.Standard_price = Standard_price
        Me.kikai_Percentage = kikai_Percentage
        Me.k1_Percentage = k1_Percentage
        Me.k2_Percentage = k2_Percentage
        Me.k3_Percentage = k3_Percentage
        Me.k4_Percentage = k4_Percentage
        Me.k5_Percentage = k5_Percentage
        Me.k6_Percentage = k6_Percentage
        Me.k7_Percentage = k7_Percentage
        Me.k8_Percentage = k8_Percentage
        Me.k9_Percentage = k9_Percentage
        Me.k10_Percentage = k10_Percentage
        Me.Roumu_Percentage = Roumu_Percentage
        Me.R1_Percentage = R1_Percentage
        Me.R2_Percentage = R2_Percentage
        Me.R3_Percentage = R3_Percentage
        Me.R4_Percentage = R4_Percentage
        Me.R5_Percentage = R5_Percentage
        Me.R6_Percentage = R6_Percentage
        Me.R7_Percentage = R7_Percentage
        Me.R8_Percentage = R8_Percentage
        Me.R9_Percentage = R9_Percentage
        Me.R10_Percentage = R10_Percentage
        Me.Zairyou_Percentage = Zairyou_Percentage
        Me.Z1_Percentage = Z1_Percentage
        Me.Z2_Percentage = Z2_Percentage
        Me.Z3_Percentage = Z3_Percentage
        Me.Z4_Percentage = Z4_Percentage
        Me.Z5_Percentage = Z5_Percentage
        Me.Z6_Percentage = Z6_Percentage
        Me.Z7_Percentage = Z7_Percentage
        Me.Z8_Percentage = Z8_Percentage
        Me.Z9_Percentage = Z9_Percentage
        Me.Z10_Percentage = Z10_Percentage
        Me.Shijou_Percentage = Shijou_Percentage
        Me.S1_Percentage = S1_Percentage
        Me.S2_Percentage = S2_Percentage
        Me.S3_Percentage = S3_Percentage
        Me.Flag = Flag
        Me.Rem1 = Rem1
        Me.Itiran = Itiran
        Me.Tanka = Tanka
        Me.構成比 = 構成比
    End Sub

    ''' <summary>
    ''' Lets the class be created without arguments, for example with an object initializer. All 46
    ''' properties start as Nothing.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
