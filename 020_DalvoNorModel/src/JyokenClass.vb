Imports System.Collections.Generic
Imports SK

''' <summary>
''' One unit-price item: a code and branch, name and unit, fifteen conditions, a standard price,
''' cost shares in four groups with their codes and names, and a few extra fields. Every value
''' is held as text except 構成番号 and 構成比番号. This class never parses, checks or totals any of the
''' text values.
''' </summary>
Public Class JyokenClass

    '全プロパティ
    Private _C_code As String
    ''' <summary>
    ''' _C_code and this branch are never touched by any of the four 年度改訂 methods. A record
    ''' revised from a newer year therefore keeps its old code and branch.
    ''' </summary>
    Private _C_code_branch As String
    ''' <summary>
    ''' C_Name and C_Tani are the only two fields JyokenClassClone_年度改訂＿鏡 takes over from the
    ''' newer record.
    ''' </summary>
    Private _C_Name As String
    ''' <summary>
    ''' The unit sits at export index 3, right after the name at index 2. Like the name it is plain
    ''' text with no fixed set of allowed values, and an unset unit exports as an empty column in
    ''' both exports.
    ''' </summary>
    Private _C_Tani As String
    ''' <summary>
    ''' Condition names J1 to J15. JyokenClassClone_年度改訂_条件 takes all of them over together with
    ''' the J data fields, and the export writes all fifteen names before all fifteen data
    ''' values.
    ''' </summary>
    Private _J1_name As String
    ''' <summary>
    ''' Condition name n goes to export index 3 + n, so J1 is at 4, J2 at 5 and J15 at 18. Its value
    ''' Jn_data sits fifteen columns later, at 18 + n; for example J2_data lands at 20.
    ''' </summary>
    Private _J2_name As String
    ''' <summary>
    ''' J3_name is exported at index 6, and its value J3_data at index 21.
    ''' </summary>
    Private _J3_name As String
    ''' <summary>
    ''' J4_name is exported at index 7, and J4_data at index 22.
    ''' </summary>
    Private _J4_name As String
    ''' <summary>
    ''' J5_name is exported at index 8 and J5_data at index 23. For every n from 1 to 15, a name and
    ''' its value are fifteen columns apart.
    ''' </summary>
    Private _J5_name As String
    ''' <summary>
    ''' J6_name is exported at index 9, and J6_data at index 24.
    ''' </summary>
    Private _J6_name As String
    ''' <summary>
    ''' J7_name is exported at index 10, and J7_data at index 25.
    ''' </summary>
    Private _J7_name As String
    ''' <summary>
    ''' J8_name is exported at index 11, and J8_data at index 26.
    ''' </summary>
    Private _J8_name As String
    ''' <summary>
    ''' J9_name is exported at index 12, and J9_data at index 27.
    ''' </summary>
    Private _J9_name As String
    ''' <summary>
    ''' J10_name is exported at index 13, and J10_data at index 28.
    ''' </summary>
    Private _J10_name As String
    ''' <summary>
    ''' J11_name is exported at index 14, and J11_data at index 29.
    ''' </summary>
    Private _J11_name As String
    ''' <summary>
    ''' J12_name is exported at index 15, and J12_data at index 30.
    ''' </summary>
    Private _J12_name As String
    ''' <summary>
    ''' J13_name is exported at index 16, and J13_data at index 31.
    ''' </summary>
    Private _J13_name As String
    ''' <summary>
    ''' J14_name is exported at index 17, and J14_data at index 32.
    ''' </summary>
    Private _J14_name As String
    ''' <summary>
    ''' J15_name is the last condition name, at export index 18. The condition values start right
    ''' after it, with J1_data at 19.
    ''' </summary>
    Private _J15_name As String
    ''' <summary>
    ''' Condition values J1 to J15. They are taken over in the same revision as the condition
    ''' names, so the two groups are replaced in one step.
    ''' </summary>
    Private _J1_data As String
    ''' <summary>
    ''' J2_data is exported at index 20. A value is tied to its name only by the shared number. No
    ''' code here checks that a value is set only where a name is set, or the other way round.
    ''' </summary>
    Private _J2_data As String
    Private _J3_data As String
    Private _J4_data As String
    Private _J5_data As String
    Private _J6_data As String
    Private _J7_data As String
    Private _J8_data As String
    ''' <summary>
    ''' J9_data lands at index 27, fifteen columns after J9_name at 12.
    ''' </summary>
    Private _J9_data As String
    Private _J10_data As String
    Private _J11_data As String
    Private _J12_data As String
    Private _J13_data As String
    Private _J14_data As String
    ''' <summary>
    ''' J15_data at index 33 is the last condition column. The standard price follows at 34.
    ''' </summary>
    Private _J15_data As String
    ''' <summary>
    ''' Kept as text and never converted here, so the export writes it exactly as it was stored.
    ''' With Nothing it writes an empty column.
    ''' </summary>
    Private _Standard_price As String
    ''' <summary>
    ''' Shares come in four groups: kikai has a total plus k1 to k10, Roumu has a total plus R1
    ''' to R10, Zairyou has a total plus Z1 to Z10, and Shijou has a total plus S1 to S3. That
    ''' makes 37 fields, and JyokenClassClone_年度改訂＿構成比 takes over all of them together with the
    ''' standard price. These use a lowercase k, while the SP code and name fields use an
    ''' uppercase K.
    ''' </summary>
    Private _kikai_Percentage As String
    ''' <summary>
    ''' Share slot kn is exported at index 35 + n, so k1 is at 36 and k10 at 45, right after the
    ''' kikai total at 35.
    ''' </summary>
    Private _k1_Percentage As String
    Private _k2_Percentage As String
    ''' <summary>
    ''' k3 is exported at index 38.
    ''' </summary>
    Private _k3_Percentage As String
    Private _k4_Percentage As String
    Private _k5_Percentage As String
    Private _k6_Percentage As String
    Private _k7_Percentage As String
    ''' <summary>
    ''' k8 is exported at index 43.
    ''' </summary>
    Private _k8_Percentage As String
    Private _k9_Percentage As String
    ''' <summary>
    ''' k10 at index 45 is the last kikai slot. The Roumu total comes next, at 46.
    ''' </summary>
    Private _k10_Percentage As String
    ''' <summary>
    ''' The Roumu total sits at index 46, and its slots R1 to R10 at 47 to 56, so Rn is at 46 + n.
    ''' For example R4 is at 50.
    ''' </summary>
    Private _Roumu_Percentage As String
    Private _R1_Percentage As String
    Private _R2_Percentage As String
    Private _R3_Percentage As String
    Private _R4_Percentage As String
    ''' <summary>
    ''' R5 is exported at index 51.
    ''' </summary>
    Private _R5_Percentage As String
    Private _R6_Percentage As String
    Private _R7_Percentage As String
    Private _R8_Percentage As String
    Private _R9_Percentage As String
    ''' <summary>
    ''' R10 at index 56 closes the Roumu group. Zairyou starts at 57.
    ''' </summary>
    Private _R10_Percentage As String
    ''' <summary>
    ''' The Zairyou total is at index 57 and Zn at 57 + n, which puts Z1 at 58 and Z10 at 67.
    ''' </summary>
    Private _Zairyou_Percentage As String
    Private _Z1_Percentage As String
    Private _Z2_Percentage As String
    Private _Z3_Percentage As String
    Private _Z4_Percentage As String
    ''' <summary>
    ''' Z5 is exported at index 62.
    ''' </summary>
    Private _Z5_Percentage As String
    Private _Z6_Percentage As String
    Private _Z7_Percentage As String
    Private _Z8_Percentage As String
    Private _Z9_Percentage As String
    ''' <summary>
    ''' Z10 at index 67 is the last Zairyou slot.
    ''' </summary>
    Private _Z10_Percentage As String
    ''' <summary>
    ''' The Shijou total at index 68 is followed by only three slots, S1 to S3 at 69 to 71. Each of
    ''' the other three groups has ten.
    ''' </summary>
    Private _Shijou_Percentage As String
    ''' <summary>
    ''' S1 is exported at index 69.
    ''' </summary>
    Private _S1_Percentage As String
    ''' <summary>
    ''' S2 is exported at index 70.
    ''' </summary>
    Private _S2_Percentage As String
    ''' <summary>
    ''' S3 at index 71 is the last of the 37 share columns, 35 to 71 inclusive. The SP codes start
    ''' at 72.
    ''' </summary>
    Private _S3_Percentage As String
    ''' <summary>
    ''' SP codes use the same slot counts as the share groups: 10 + 10 + 10 + 3 = 33.
    ''' JyokenClassClone_年度改訂＿構成 takes them over together with the 33 name fields, not together
    ''' with the shares.
    ''' </summary>
    Private _K1_SP_code As String
    ''' <summary>
    ''' SP code slots start with K1 at 72. Kn is at 71 + n, Rn at 81 + n, Zn at 91 + n and Sn at 101
    ''' + n; for example K2 lands at 73 and R3 at 84.
    ''' </summary>
    Private _K2_SP_code As String
    Private _K3_SP_code As String
    Private _K4_SP_code As String
    Private _K5_SP_code As String
    ''' <summary>
    ''' K5_SP_code is exported at index 76.
    ''' </summary>
    Private _K6_SP_code As String
    Private _K7_SP_code As String
    Private _K8_SP_code As String
    Private _K9_SP_code As String
    ''' <summary>
    ''' K10_SP_code at index 81 is the last K code.
    ''' </summary>
    Private _K10_SP_code As String
    ''' <summary>
    ''' R1_SP_code is at index 82, and R10 reaches 91.
    ''' </summary>
    Private _R1_SP_code As String
    Private _R2_SP_code As String
    Private _R3_SP_code As String
    Private _R4_SP_code As String
    Private _R5_SP_code As String
    ''' <summary>
    ''' R6_SP_code is exported at index 87.
    ''' </summary>
    Private _R6_SP_code As String
    Private _R7_SP_code As String
    Private _R8_SP_code As String
    Private _R9_SP_code As String
    Private _R10_SP_code As String
    ''' <summary>
    ''' Z1_SP_code is at index 92, and Z10 reaches 101.
    ''' </summary>
    Private _Z1_SP_code As String
    Private _Z2_SP_code As String
    Private _Z3_SP_code As String
    Private _Z4_SP_code As String
    Private _Z5_SP_code As String
    ''' <summary>
    ''' Z6_SP_code is exported at index 97.
    ''' </summary>
    Private _Z6_SP_code As String
    Private _Z7_SP_code As String
    Private _Z8_SP_code As String
    Private _Z9_SP_code As String
    Private _Z10_SP_code As String
    ''' <summary>
    ''' S1_SP_code sits at index 102. The S group has only three codes, matching its three share
    ''' slots.
    ''' </summary>
    Private _S1_SP_code As String
    ''' <summary>
    ''' S2_SP_code is exported at index 103.
    ''' </summary>
    Private _S2_SP_code As String
    ''' <summary>
    ''' S3_SP_code at index 104 is the last code column. The slot names begin at 105.
    ''' </summary>
    Private _S3_SP_code As String
    ''' <summary>
    ''' Names per slot, 33 in all, in the same K, R, Z, S order as the SP codes. They are taken
    ''' over and exported in that order.
    ''' </summary>
    Private _K1_name As String
    ''' <summary>
    ''' Each slot name is exported exactly 33 columns after its SP code. K2_SP_code is at 73, so
    ''' K2_name is at 106; in general Kn_name is at 104 + n.
    ''' </summary>
    Private _K2_name As String
    Private _K3_name As String
    Private _K4_name As String
    ''' <summary>
    ''' K5_name is exported at index 109, which is 33 after K5_SP_code at 76.
    ''' </summary>
    Private _K5_name As String
    Private _K6_name As String
    Private _K7_name As String
    Private _K8_name As String
    Private _K9_name As String
    Private _K10_name As String
    ''' <summary>
    ''' R1_name is at index 115, 33 after R1_SP_code at 82. Rn_name is at 114 + n.
    ''' </summary>
    Private _R1_name As String
    Private _R2_name As String
    Private _R3_name As String
    Private _R4_name As String
    ''' <summary>
    ''' R5_name is exported at index 119, 33 after R5_SP_code at 86.
    ''' </summary>
    Private _R5_name As String
    Private _R6_name As String
    Private _R7_name As String
    Private _R8_name As String
    Private _R9_name As String
    Private _R10_name As String
    ''' <summary>
    ''' Z1_name is at index 125, 33 after Z1_SP_code at 92. Zn_name is at 124 + n.
    ''' </summary>
    Private _Z1_name As String
    Private _Z2_name As String
    Private _Z3_name As String
    Private _Z4_name As String
    ''' <summary>
    ''' Z5_name is exported at index 129, 33 after Z5_SP_code at 96.
    ''' </summary>
    Private _Z5_name As String
    Private _Z6_name As String
    Private _Z7_name As String
    Private _Z8_name As String
    Private _Z9_name As String
    Private _Z10_name As String
    ''' <summary>
    ''' S1_name is at index 135, 33 after S1_SP_code at 102.
    ''' </summary>
    Private _S1_name As String
    ''' <summary>
    ''' S2_name is exported at index 136.
    ''' </summary>
    Private _S2_name As String
    ''' <summary>
    ''' S3_name at 137 is the last slot name. Flag follows it at 138.
    ''' </summary>
    Private _S3_name As String
    ''' <summary>
    ''' Taken over only by JyokenClassClone_年度改訂＿構成.
    ''' </summary>
    Private _Flag As String
    ''' <summary>
    ''' Taken over by both JyokenClassClone_年度改訂＿構成 and JyokenClassClone_年度改訂_条件. Both copy it
    ''' from the newer record, so the order in which the two are applied does not change the
    ''' result when the same newer record is passed.
    ''' </summary>
    Private _Rem1 As String
    ''' <summary>
    ''' Taken over only by JyokenClassClone_年度改訂_条件.
    ''' </summary>
    Private _Itiran As String
    ''' <summary>
    ''' Taken over by JyokenClassClone_年度改訂＿構成比, not by the condition revision.
    ''' </summary>
    Private _Tanka As String
    ''' <summary>
    ''' Written only by JyokenClassToCsv_Tab, after the 144 columns of JyokenClassToCsv_Tab_改訂.
    ''' The shorter export leaves it out.
    ''' </summary>
    Private _Rem2 As String

    '警告出力テスト用（構成状況集計で使用）
    Private _構成番号 As Integer
    ''' <summary>
    ''' Being Integer, this field and 構成番号 hold 0 when nothing sets them. The full export then
    ''' writes the text 0.
    ''' </summary>
    Private _構成比番号 As Integer
    ''' <summary>
    ''' None of the 年度改訂 methods copy this field or 構成 and 構成比, so a revised record keeps the
    ''' old values of all three.
    ''' </summary>
    Private _条件 As String
    ''' <summary>
    ''' 構成 is written only by the full export, at index 148, after 条件 at 147. The 144-column export
    ''' leaves all three of these text fields out.
    ''' </summary>
    Private _構成 As String
    ''' <summary>
    ''' 構成比 is the last column of the full export, at index 149.
    ''' </summary>
    Private _構成比 As String

    ''' <summary>
    ''' Takes 148 positional arguments, all String except 構成番号 and 構成比番号. Two neighbouring
    ''' String arguments passed in swapped order still compile and land in the wrong fields.
    ''' SekouNissu and ShiryoPage are not parameters, so they stay Nothing after this
    ''' constructor.
    ''' </summary>
    Public Sub New(C_code As String, C_code_branch As String, C_Name As String, C_Tani As String, J1_name As String, J2_name As String, J3_name As String, J4_name As String, J5_name As String, J6_name As String, J7_name As String, J8_name As String, J9_name As String, J10_name As String, J11_name As String, J12_name As String, J13_name As String, J14_name As String, J15_name As String, J1_data As String, J2_data As String, J3_data As String, J4_data As String, J5_data As String, J6_data As String, J7_data As String, J8_data As String, J9_data As String, J10_data As String, J11_data As String, J12_data As String, J13_data As String, J14_data As String, J15_data As String, Standard_price As String, kikai_Percentage As String, k1_Percentage As String, k2_Percentage As String, k3_Percentage As String, k4_Percentage As String, k5_Percentage As String, k6_Percentage As String, k7_Percentage As String, k8_Percentage As String, k9_Percentage As String, k10_Percentage As String, Roumu_Percentage As String, R1_Percentage As String, R2_Percentage As String, R3_Percentage As String, R4_Percentage As String, R5_Percentage As String, R6_Percentage As String, R7_Percentage As String, R8_Percentage As String, R9_Percentage As String, R10_Percentage As String, Zairyou_Percentage As String, Z1_Percentage As String, Z2_Percentage As String, Z3_Percentage As String, Z4_Percentage As String, Z5_Percentage As String, Z6_Percentage As String, Z7_Percentage As String, Z8_Percentage As String, Z9_Percentage As String, Z10_Percentage As String, Shijou_Percentage As String, S1_Percentage As String, S2_Percentage As String, S3_Percentage As String, K1_SP_code As String, K2_SP_code As String, K3_SP_code As String, K4_SP_code As String, K5_SP_code As String, K6_SP_code As String, K7_SP_code As String, K8_SP_code As String, K9_SP_code As String, K10_SP_code As String, R1_SP_code As String, R2_SP_code As String, R3_SP_code As String, R4_SP_code As String, R5_SP_code As String, R6_SP_code As String, R7_SP_code As String, R8_SP_code As String, R9_SP_code As String, R10_SP_code As String, Z1_SP_code As String, Z2_SP_code As String, Z3_SP_code As String, Z4_SP_code As String, Z5_SP_code As String, Z6_SP_code As String, Z7_SP_code As String, Z8_SP_code As String, Z9_SP_code As String, Z10_SP_code As String, S1_SP_code As String, S2_SP_code As String, S3_SP_code As String, K1_name As String, K2_name As String, K3_name As String, K4_name As String, K5_name As String, K6_name As String, K7_name As String, K8_name As String, K9_name As String, K10_name As String, R1_name As String, R2_name As String, R3_name As String, R4_name As String, R5_name As String, R6_name As String, R7_name As String, R8_name As String, R9_name As String, R10_name As String, Z1_name As String, Z2_name As String, Z3_name As String, Z4_name As String, Z5_name As String, Z6_name As String, Z7_name As String, Z8_name As String, Z9_name As String, Z10_name As String, S1_name As String, S2_name As String, S3_name As String, Flag As String, Rem1 As String, Itiran As String, Tanka As String, Rem2 As String, 構成番号 As Integer, 構成比番号 As Integer, 条件 As String, 構成 As String, 構成比 As String)
        ' Each argument is stored exactly as passed. Nothing is trimmed, parsed or checked here,
        ' so an empty or badly formed value is kept, and later copies and exports reproduce it
        ' unchanged.
        Me._C_code = C_code
        ' The branch is parameter 1 and export column 1. From here up to Tanka, a parameter's
        ' position and its export column are the same number.
        Me._C_code_branch = C_code_branch
        ' C_Name is parameter 2 and column 2. It is one of the two fields the 鏡 revision later
        ' replaces.
        Me._C_Name = C_Name
        Me._C_Tani = C_Tani
        ' Names are assigned before values, following the parameter order. If a caller passes the
        ' fifteen values first, the call still compiles, and every later clone, revision and
        ' export carries names in the value fields.
        Me._J1_name = J1_name
        Me._J2_name = J2_name
        Me._J3_name = J3_name
        Me._J4_name = J4_name
        Me._J5_name = J5_name
        Me._J6_name = J6_name
        Me._J7_name = J7_name
        Me._J8_name = J8_name
        Me._J9_name = J9_name
        Me._J10_name = J10_name
        Me._J11_name = J11_name
        Me._J12_name = J12_name
        Me._J13_name = J13_name
        Me._J14_name = J14_name
        Me._J15_name = J15_name
        ' J1_data is parameter 19, counting from 0, and it is also export column 19. That matches
        ' the rule that each value comes fifteen positions after its name.
        Me._J1_data = J1_data
        Me._J2_data = J2_data
        Me._J3_data = J3_data
        Me._J4_data = J4_data
        Me._J5_data = J5_data
        Me._J6_data = J6_data
        Me._J7_data = J7_data
        Me._J8_data = J8_data
        Me._J9_data = J9_data
        Me._J10_data = J10_data
        Me._J11_data = J11_data
        Me._J12_data = J12_data
        Me._J13_data = J13_data
        Me._J14_data = J14_data
        Me._J15_data = J15_data
        ' Standard_price is parameter 34 and export column 34. Because the two orders agree, a
        ' caller can check an argument list against an exported line position by position.
        Me._Standard_price = Standard_price
        ' The 37 share arguments arrive as parameters 35 to 71, in the same group order as the
        ' export: kikai with k1 to k10, Roumu with R1 to R10, Zairyou with Z1 to Z10, then Shijou
        ' with S1 to S3.
        Me._kikai_Percentage = kikai_Percentage
        Me._k1_Percentage = k1_Percentage
        Me._k2_Percentage = k2_Percentage
        Me._k3_Percentage = k3_Percentage
        Me._k4_Percentage = k4_Percentage
        Me._k5_Percentage = k5_Percentage
        Me._k6_Percentage = k6_Percentage
        Me._k7_Percentage = k7_Percentage
        Me._k8_Percentage = k8_Percentage
        Me._k9_Percentage = k9_Percentage
        Me._k10_Percentage = k10_Percentage
        ' The Roumu total is parameter 46, matching export column 46.
        Me._Roumu_Percentage = Roumu_Percentage
        Me._R1_Percentage = R1_Percentage
        Me._R2_Percentage = R2_Percentage
        Me._R3_Percentage = R3_Percentage
        Me._R4_Percentage = R4_Percentage
        Me._R5_Percentage = R5_Percentage
        Me._R6_Percentage = R6_Percentage
        Me._R7_Percentage = R7_Percentage
        Me._R8_Percentage = R8_Percentage
        Me._R9_Percentage = R9_Percentage
        Me._R10_Percentage = R10_Percentage
        ' The Zairyou total is parameter 57, matching export column 57.
        Me._Zairyou_Percentage = Zairyou_Percentage
        Me._Z1_Percentage = Z1_Percentage
        Me._Z2_Percentage = Z2_Percentage
        Me._Z3_Percentage = Z3_Percentage
        Me._Z4_Percentage = Z4_Percentage
        Me._Z5_Percentage = Z5_Percentage
        Me._Z6_Percentage = Z6_Percentage
        Me._Z7_Percentage = Z7_Percentage
        Me._Z8_Percentage = Z8_Percentage
        Me._Z9_Percentage = Z9_Percentage
        Me._Z10_Percentage = Z10_Percentage
        ' The Shijou total is parameter 68, matching export column 68. Only three slot arguments
        ' follow it.
        Me._Shijou_Percentage = Shijou_Percentage
        Me._S1_Percentage = S1_Percentage
        Me._S2_Percentage = S2_Percentage
        Me._S3_Percentage = S3_Percentage
        ' The SP codes arrive as parameters 72 to 104 and their names as 105 to 137. As in the
        ' export, each slot name comes 33 positions after its code.
        Me._K1_SP_code = K1_SP_code
        Me._K2_SP_code = K2_SP_code
        Me._K3_SP_code = K3_SP_code
        Me._K4_SP_code = K4_SP_code
        Me._K5_SP_code = K5_SP_code
        Me._K6_SP_code = K6_SP_code
        Me._K7_SP_code = K7_SP_code
        Me._K8_SP_code = K8_SP_code
        Me._K9_SP_code = K9_SP_code
        Me._K10_SP_code = K10_SP_code
        ' R1_SP_code is parameter 82, matching export column 82.
        Me._R1_SP_code = R1_SP_code
        Me._R2_SP_code = R2_SP_code
        Me._R3_SP_code = R3_SP_code
        Me._R4_SP_code = R4_SP_code
        Me._R5_SP_code = R5_SP_code
        Me._R6_SP_code = R6_SP_code
        Me._R7_SP_code = R7_SP_code
        Me._R8_SP_code = R8_SP_code
        Me._R9_SP_code = R9_SP_code
        Me._R10_SP_code = R10_SP_code
        ' Z1_SP_code is parameter 92, matching export column 92.
        Me._Z1_SP_code = Z1_SP_code
        Me._Z2_SP_code = Z2_SP_code
        Me._Z3_SP_code = Z3_SP_code
        Me._Z4_SP_code = Z4_SP_code
        Me._Z5_SP_code = Z5_SP_code
        Me._Z6_SP_code = Z6_SP_code
        Me._Z7_SP_code = Z7_SP_code
        Me._Z8_SP_code = Z8_SP_code
        Me._Z9_SP_code = Z9_SP_code
        Me._Z10_SP_code = Z10_SP_code
        ' S1_SP_code is parameter 102. S3_SP_code at 104 ends the codes.
        Me._S1_SP_code = S1_SP_code
        Me._S2_SP_code = S2_SP_code
        Me._S3_SP_code = S3_SP_code
        ' K1_name is parameter 105, 33 places after K1_SP_code at 72.
        Me._K1_name = K1_name
        Me._K2_name = K2_name
        Me._K3_name = K3_name
        Me._K4_name = K4_name
        Me._K5_name = K5_name
        Me._K6_name = K6_name
        Me._K7_name = K7_name
        Me._K8_name = K8_name
        Me._K9_name = K9_name
        Me._K10_name = K10_name
        ' R1_name is parameter 115, 33 places after R1_SP_code at 82.
        Me._R1_name = R1_name
        Me._R2_name = R2_name
        Me._R3_name = R3_name
        Me._R4_name = R4_name
        Me._R5_name = R5_name
        Me._R6_name = R6_name
        Me._R7_name = R7_name
        Me._R8_name = R8_name
        Me._R9_name = R9_name
        Me._R10_name = R10_name
        ' Z1_name is parameter 125, 33 places after Z1_SP_code at 92.
        Me._Z1_name = Z1_name
        Me._Z2_name = Z2_name
        Me._Z3_name = Z3_name
        Me._Z4_name = Z4_name
        Me._Z5_name = Z5_name
        Me._Z6_name = Z6_name
        Me._Z7_name = Z7_name
        Me._Z8_name = Z8_name
        Me._Z9_name = Z9_name
        Me._Z10_name = Z10_name
        ' S1_name is parameter 135, and S3_name at 137 is the last slot name.
        Me._S1_name = S1_name
        Me._S2_name = S2_name
        Me._S3_name = S3_name
        ' Flag, Rem1, Itiran and Tanka are parameters 138 to 141, matching export columns 138 to
        ' 141.
        Me._Flag = Flag
        ' Rem1 is set once here. Both the 構成 revision and the 条件 revision may replace it later.
        Me._Rem1 = Rem1
        ' Itiran is parameter 140 and column 140. Among the 年度改訂 methods, only the 条件 revision
        ' replaces it.
        Me._Itiran = Itiran
        ' Tanka at parameter 141 is the last position where parameter order and export order
        ' agree. The export goes on with ShiryoPage and SekouNissu, which this constructor does
        ' not take.
        Me._Tanka = Tanka
        ' Rem2 is parameter 142 but column 144 of the full export, because the two auto-property
        ' columns sit between Tanka and Rem2 there.
        Me._Rem2 = Rem2

        '警告出力テスト用（構成状況集計で使用）
        Me._構成番号 = 構成番号
        ' Each of the last five parameters sits two places before its export column. 構成番号 at 143
        ' becomes column 145, 構成比番号 at 144 becomes 146, and 条件, 構成 and 構成比 at 145 to 147 become
        ' columns 147 to 149.
        Me._構成比番号 = 構成比番号
        ' A Nothing 条件 stays Nothing here. The full export turns it into an empty column at 147.
        Me._条件 = 条件
        ' 構成 is stored as given. No revision method copies it, so after a revision it keeps the
        ' value set here.
        Me._構成 = 構成
        ' 構成比 is the last argument, and it is also the last column of the full export, at index
        ' 149.
        Me._構成比 = 構成比
    End Sub


    ''' <summary>
    ''' Same as the constructor above, plus SekoNissu, which sits between Tanka and Rem2. The
    ''' export puts ShiryoPage and SekouNissu before Rem2, so this argument order does not match
    ''' the export's column order.
    ''' </summary>
    Public Sub New(C_code As String, C_code_branch As String, C_Name As String, C_Tani As String, J1_name As String, J2_name As String, J3_name As String, J4_name As String, J5_name As String, J6_name As String, J7_name As String, J8_name As String, J9_name As String, J10_name As String, J11_name As String, J12_name As String, J13_name As String, J14_name As String, J15_name As String, J1_data As String, J2_data As String, J3_data As String, J4_data As String, J5_data As String, J6_data As String, J7_data As String, J8_data As String, J9_data As String, J10_data As String, J11_data As String, J12_data As String, J13_data As String, J14_data As String, J15_data As String, Standard_price As String, kikai_Percentage As String, k1_Percentage As String, k2_Percentage As String, k3_Percentage As String, k4_Percentage As String, k5_Percentage As String, k6_Percentage As String, k7_Percentage As String, k8_Percentage As String, k9_Percentage As String, k10_Percentage As String, Roumu_Percentage As String, R1_Percentage As String, R2_Percentage As String, R3_Percentage As String, R4_Percentage As String, R5_Percentage As String, R6_Percentage As String, R7_Percentage As String, R8_Percentage As String, R9_Percentage As String, R10_Percentage As String, Zairyou_Percentage As String, Z1_Percentage As String, Z2_Percentage As String, Z3_Percentage As String, Z4_Percentage As String, Z5_Percentage As String, Z6_Percentage As String, Z7_Percentage As String, Z8_Percentage As String, Z9_Percentage As String, Z10_Percentage As String, Shijou_Percentage As String, S1_Percentage As String, S2_Percentage As String, S3_Percentage As String, K1_SP_code As String, K2_SP_code As String, K3_SP_code As String, K4_SP_code As String, K5_SP_code As String, K6_SP_code As String, K7_SP_code As String, K8_SP_code As String, K9_SP_code As String, K10_SP_code As String, R1_SP_code As String, R2_SP_code As String, R3_SP_code As String, R4_SP_code As String, R5_SP_code As String, R6_SP_code As String, R7_SP_code As String, R8_SP_code As String, R9_SP_code As String, R10_SP_code As String, Z1_SP_code As String, Z2_SP_code As String, Z3_SP_code As String, Z4_SP_code As String, Z5_SP_code As String, Z6_SP_code As String, Z7_SP_code As String, Z8_SP_code As String, Z9_SP_code As String, Z10_SP_code As String, S1_SP_code As String, S2_SP_code As String, S3_SP_code As String, K1_name As String, K2_name As String, K3_name As String, K4_name As String, K5_name As String, K6_name As String, K7_name As String, K8_name As String, K9_name As String, K10_name As String, R1_name As String, R2_name As String, R3_name As String, R4_name As String, R5_name As String, R6_name As String, R7_name As String, R8_name As String, R9_name As String, R10_name As String, Z1_name As String, Z2_name As String, Z3_name As String, Z4_name As String, Z5_name As String, Z6_name As String, Z7_name As String, Z8_name As String, Z9_name As String, Z10_name As String, S1_name As String, S2_name As String, S3_name As String, Flag As String, Rem1 As String, Itiran As String, Tanka As String, SekoNissu As String, Rem2 As String, 構成番号 As Integer, 構成比番号 As Integer, 条件 As String, 構成 As String, 構成比 As String)
        ' The language requires a call to another constructor to be the first statement. That
        ' is why SekouNissu is only set after the shared assignments run.
        Me.New(C_code, C_code_branch, C_Name, C_Tani, J1_name, J2_name, J3_name, J4_name, J5_name, J6_name, J7_name, J8_name, J9_name, J10_name, J11_name, J12_name, J13_name, J14_name, J15_name, J1_data, J2_data, J3_data, J4_data, J5_data, J6_data, J7_data, J8_data, J9_data, J10_data, J11_data, J12_data, J13_data, J14_data, J15_data, Standard_price, kikai_Percentage, k1_Percentage, k2_Percentage, k3_Percentage, k4_Percentage, k5_Percentage, k6_Percentage, k7_Percentage, k8_Percentage, k9_Percentage, k10_Percentage, Roumu_Percentage, R1_Percentage, R2_Percentage, R3_Percentage, R4_Percentage, R5_Percentage, R6_Percentage, R7_Percentage, R8_Percentage, R9_Percentage, R10_Percentage, Zairyou_Percentage, Z1_Percentage, Z2_Percentage, Z3_Percentage, Z4_Percentage, Z5_Percentage, Z6_Percentage, Z7_Percentage, Z8_Percentage, Z9_Percentage, Z10_Percentage, Shijou_Percentage, S1_Percentage, S2_Percentage, S3_Percentage, K1_SP_code, K2_SP_code, K3_SP_code, K4_SP_code, K5_SP_code, K6_SP_code, K7_SP_code, K8_SP_code, K9_SP_code, K10_SP_code, R1_SP_code, R2_SP_code, R3_SP_code, R4_SP_code, R5_SP_code, R6_SP_code, R7_SP_code, R8_SP_code, R9_SP_code, R10_SP_code, Z1_SP_code, Z2_SP_code, Z3_SP_code, Z4_SP_code, Z5_SP_code, Z6_SP_code, Z7_SP_code, Z8_SP_code, Z9_SP_code, Z10_SP_code, S1_SP_code, S2_SP_code, S3_SP_code, K1_name, K2_name, K3_name, K4_name, K5_name, K6_name, K7_name, K8_name, K9_name, K10_name, R1_name, R2_name, R3_name, R4_name, R5_name, R6_name, R7_name, R8_name, R9_name, R10_name, Z1_name, Z2_name, Z3_name, Z4_name, Z5_name, Z6_name, Z7_name, Z8_name, Z9_name, Z10_name, S1_name, S2_name, S3_name, Flag, Rem1, Itiran, Tanka, Rem2, 構成番号, 構成比番号, 条件, 構成, 構成比)
        ' Assigns the hidden field of the SekouNissu auto-property. It is the same field the
        ' property reads, and it is what the clone and the export use.
        Me._SekouNissu = SekoNissu
    End Sub

    ''' <summary>
    ''' Leaves every String field as Nothing and both Integer fields as 0. Those Nothing values
    ''' export as empty columns.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Get and Set go straight to the field, with no checks. In this class only the constructors,
    ''' this setter and JyokenClassClone write the code. None of the four 年度改訂 methods write it, so
    ''' this setter is how an existing record's code is changed.
    ''' </summary>
    Public Property C_code As String
        Get
            ' Returns the stored string itself. Strings cannot be changed in place, so a caller
            ' cannot alter the record through the returned value.
            Return Me._C_code
        End Get
        Set(value As String)
            ' No event or changed-flag is raised. Any tracking of edits has to happen outside this
            ' class.
            Me._C_code = value
        End Set
    End Property

    ''' <summary>
    ''' Like C_code, a branch set here survives every 年度改訂 call, because those methods never write
    ''' this field.
    ''' </summary>
    Public Property C_code_branch As String
        Get
            Return Me._C_code_branch
        End Get
        Set(value As String)
            Me._C_code_branch = value
        End Set
    End Property

    ''' <summary>
    ''' A name set here is overwritten by JyokenClassClone_年度改訂＿鏡. That method writes the field
    ''' directly and takes the newer record's name even when that name is Nothing.
    ''' </summary>
    Public Property C_Name As String
        Get
            Return Me._C_Name
        End Get
        Set(value As String)
            Me._C_Name = value
        End Set
    End Property

    ''' <summary>
    ''' The unit follows the same rule. The 鏡 revision replaces it with the newer record's unit,
    ''' Nothing included.
    ''' </summary>
    Public Property C_Tani As String
        Get
            Return Me._C_Tani
        End Get
        Set(value As String)
            Me._C_Tani = value
        End Set
    End Property

    ''' <summary>
    ''' Get returns Nothing for a record made with the empty constructor. Callers that call string
    ''' methods on the result must allow for that.
    ''' </summary>
    Public Property J1_name As String
        Get
            Return Me._J1_name
        End Get
        Set(value As String)
            Me._J1_name = value
        End Set
    End Property

    Public Property J2_name As String
        Get
            Return Me._J2_name
        End Get
        Set(value As String)
            Me._J2_name = value
        End Set
    End Property

    Public Property J3_name As String
        Get
            Return Me._J3_name
        End Get
        Set(value As String)
            Me._J3_name = value
        End Set
    End Property

    Public Property J4_name As String
        Get
            Return Me._J4_name
        End Get
        Set(value As String)
            Me._J4_name = value
        End Set
    End Property

    Public Property J5_name As String
        Get
            Return Me._J5_name
        End Get
        Set(value As String)
            Me._J5_name = value
        End Set
    End Property

    Public Property J6_name As String
        Get
            Return Me._J6_name
        End Get
        Set(value As String)
            Me._J6_name = value
        End Set
    End Property

    ''' <summary>
    ''' Set changes only this one name. Its value J7_data is a separate field, so renaming a
    ''' condition neither clears nor moves its value.
    ''' </summary>
    Public Property J7_name As String
        Get
            Return Me._J7_name
        End Get
        Set(value As String)
            Me._J7_name = value
        End Set
    End Property

    Public Property J8_name As String
        Get
            Return Me._J8_name
        End Get
        Set(value As String)
            Me._J8_name = value
        End Set
    End Property

    Public Property J9_name As String
        Get
            Return Me._J9_name
        End Get
        Set(value As String)
            Me._J9_name = value
        End Set
    End Property

    Public Property J10_name As String
        Get
            Return Me._J10_name
        End Get
        Set(value As String)
            Me._J10_name = value
        End Set
    End Property

    Public Property J11_name As String
        Get
            Return Me._J11_name
        End Get
        Set(value As String)
            Me._J11_name = value
        End Set
    End Property

    Public Property J12_name As String
        Get
            Return Me._J12_name
        End Get
        Set(value As String)
            Me._J12_name = value
        End Set
    End Property

    Public Property J13_name As String
        Get
            Return Me._J13_name
        End Get
        Set(value As String)
            Me._J13_name = value
        End Set
    End Property

    Public Property J14_name As String
        Get
            Return Me._J14_name
        End Get
        Set(value As String)
            Me._J14_name = value
        End Set
    End Property

    ''' <summary>
    ''' J15_name is the last of the fifteen names, and there is no sixteenth slot. The class gives
    ''' no indexed access to the names, so code that loops over conditions has to name all fifteen
    ''' properties.
    ''' </summary>
    Public Property J15_name As String
        Get
            Return Me._J15_name
        End Get
        Set(value As String)
            Me._J15_name = value
        End Set
    End Property

    ''' <summary>
    ''' Values are text and are never parsed here. For example, 1.5 and 1.50 stay two different
    ''' strings through clone, revision and export.
    ''' </summary>
    Public Property J1_data As String
        Get
            Return Me._J1_data
        End Get
        Set(value As String)
            Me._J1_data = value
        End Set
    End Property

    Public Property J2_data As String
        Get
            Return Me._J2_data
        End Get
        Set(value As String)
            Me._J2_data = value
        End Set
    End Property

    Public Property J3_data As String
        Get
            Return Me._J3_data
        End Get
        Set(value As String)
            Me._J3_data = value
        End Set
    End Property

    Public Property J4_data As String
        Get
            Return Me._J4_data
        End Get
        Set(value As String)
            Me._J4_data = value
        End Set
    End Property

    Public Property J5_data As String
        Get
            Return Me._J5_data
        End Get
        Set(value As String)
            Me._J5_data = value
        End Set
    End Property

    Public Property J6_data As String
        Get
            Return Me._J6_data
        End Get
        Set(value As String)
            Me._J6_data = value
        End Set
    End Property

    Public Property J7_data As String
        Get
            Return Me._J7_data
        End Get
        Set(value As String)
            Me._J7_data = value
        End Set
    End Property

    Public Property J8_data As String
        Get
            Return Me._J8_data
        End Get
        Set(value As String)
            Me._J8_data = value
        End Set
    End Property

    Public Property J9_data As String
        Get
            Return Me._J9_data
        End Get
        Set(value As String)
            Me._J9_data = value
        End Set
    End Property

    Public Property J10_data As String
        Get
            Return Me._J10_data
        End Get
        Set(value As String)
            Me._J10_data = value
        End Set
    End Property

    Public Property J11_data As String
        Get
            Return Me._J11_data
        End Get
        Set(value As String)
            Me._J11_data = value
        End Set
    End Property

    Public Property J12_data As String
        Get
            Return Me._J12_data
        End Get
        Set(value As String)
            Me._J12_data = value
        End Set
    End Property

    Public Property J13_data As String
        Get
            Return Me._J13_data
        End Get
        Set(value As String)
            Me._J13_data = value
        End Set
    End Property

    Public Property J14_data As String
        Get
            Return Me._J14_data
        End Get
        Set(value As String)
            Me._J14_data = value
        End Set
    End Property

    ''' <summary>
    ''' J15_data pairs with J15_name. The 条件 revision replaces both, along with the other fourteen
    ''' pairs.
    ''' </summary>
    Public Property J15_data As String
        Get
            Return Me._J15_data
        End Get
        Set(value As String)
            Me._J15_data = value
        End Set
    End Property

    ''' <summary>
    ''' Set stores any text, including an empty string or letters. Nothing in this class reads the
    ''' price as a number.
    ''' </summary>
    Public Property Standard_price As String
        Get
            Return Me._Standard_price
        End Get
        Set(value As String)
            Me._Standard_price = value
        End Set
    End Property

    ''' <summary>
    ''' The kikai total is its own field. Nothing in this class adds k1 to k10 or compares their sum
    ''' with this total, so changing a slot leaves the total as it was unless the caller updates it
    ''' as well.
    ''' </summary>
    Public Property kikai_Percentage As String
        Get
            Return Me._kikai_Percentage
        End Get
        Set(value As String)
            ' Setting the total does not touch k1 to k10.
            Me._kikai_Percentage = value
        End Set
    End Property

    ''' <summary>
    ''' k1 is exported at 36, one column after the total, and is carried only as text.
    ''' </summary>
    Public Property k1_Percentage As String
        Get
            Return Me._k1_Percentage
        End Get
        Set(value As String)
            Me._k1_Percentage = value
        End Set
    End Property

    Public Property k2_Percentage As String
        Get
            Return Me._k2_Percentage
        End Get
        Set(value As String)
            Me._k2_Percentage = value
        End Set
    End Property

    Public Property k3_Percentage As String
        Get
            Return Me._k3_Percentage
        End Get
        Set(value As String)
            Me._k3_Percentage = value
        End Set
    End Property

    Public Property k4_Percentage As String
        Get
            Return Me._k4_Percentage
        End Get
        Set(value As String)
            Me._k4_Percentage = value
        End Set
    End Property

    Public Property k5_Percentage As String
        Get
            Return Me._k5_Percentage
        End Get
        Set(value As String)
            Me._k5_Percentage = value
        End Set
    End Property

    Public Property k6_Percentage As String
        Get
            Return Me._k6_Percentage
        End Get
        Set(value As String)
            Me._k6_Percentage = value
        End Set
    End Property

    Public Property k7_Percentage As String
        Get
            Return Me._k7_Percentage
        End Get
        Set(value As String)
            Me._k7_Percentage = value
        End Set
    End Property

    Public Property k8_Percentage As String
        Get
            Return Me._k8_Percentage
        End Get
        Set(value As String)
            Me._k8_Percentage = value
        End Set
    End Property

    Public Property k9_Percentage As String
        Get
            Return Me._k9_Percentage
        End Get
        Set(value As String)
            Me._k9_Percentage = value
        End Set
    End Property

    Public Property k10_Percentage As String
        Get
            Return Me._k10_Percentage
        End Get
        Set(value As String)
            Me._k10_Percentage = value
        End Set
    End Property

    ''' <summary>
    ''' Roumu follows the same rule as kikai. The total and R1 to R10 are independent strings, and
    ''' the 構成比 revision replaces all eleven together.
    ''' </summary>
    Public Property Roumu_Percentage As String
        Get
            Return Me._Roumu_Percentage
        End Get
        Set(value As String)
            Me._Roumu_Percentage = value
        End Set
    End Property

    Public Property R1_Percentage As String
        Get
            Return Me._R1_Percentage
        End Get
        Set(value As String)
            Me._R1_Percentage = value
        End Set
    End Property

    Public Property R2_Percentage As String
        Get
            Return Me._R2_Percentage
        End Get
        Set(value As String)
            Me._R2_Percentage = value
        End Set
    End Property

    Public Property R3_Percentage As String
        Get
            Return Me._R3_Percentage
        End Get
        Set(value As String)
            Me._R3_Percentage = value
        End Set
    End Property

    Public Property R4_Percentage As String
        Get
            Return Me._R4_Percentage
        End Get
        Set(value As String)
            Me._R4_Percentage = value
        End Set
    End Property

    Public Property R5_Percentage As String
        Get
            Return Me._R5_Percentage
        End Get
        Set(value As String)
            Me._R5_Percentage = value
        End Set
    End Property

    Public Property R6_Percentage As String
        Get
            Return Me._R6_Percentage
        End Get
        Set(value As String)
            Me._R6_Percentage = value
        End Set
    End Property

    Public Property R7_Percentage As String
        Get
            Return Me._R7_Percentage
        End Get
        Set(value As String)
            Me._R7_Percentage = value
        End Set
    End Property

    Public Property R8_Percentage As String
        Get
            Return Me._R8_Percentage
        End Get
        Set(value As String)
            Me._R8_Percentage = value
        End Set
    End Property

    Public Property R9_Percentage As String
        Get
            Return Me._R9_Percentage
        End Get
        Set(value As String)
            Me._R9_Percentage = value
        End Set
    End Property

    Public Property R10_Percentage As String
        Get
            Return Me._R10_Percentage
        End Get
        Set(value As String)
            Me._R10_Percentage = value
        End Set
    End Property

    ''' <summary>
    ''' Zairyou and Z1 to Z10 are likewise independent strings, and the 構成比 revision replaces them
    ''' together.
    ''' </summary>
    Public Property Zairyou_Percentage As String
        Get
            Return Me._Zairyou_Percentage
        End Get
        Set(value As String)
            Me._Zairyou_Percentage = value
        End Set
    End Property

    Public Property Z1_Percentage As String
        Get
            Return Me._Z1_Percentage
        End Get
        Set(value As String)
            Me._Z1_Percentage = value
        End Set
    End Property

    Public Property Z2_Percentage As String
        Get
            Return Me._Z2_Percentage
        End Get
        Set(value As String)
            Me._Z2_Percentage = value
        End Set
    End Property

    Public Property Z3_Percentage As String
        Get
            Return Me._Z3_Percentage
        End Get
        Set(value As String)
            Me._Z3_Percentage = value
        End Set
    End Property

    Public Property Z4_Percentage As String
        Get
            Return Me._Z4_Percentage
        End Get
        Set(value As String)
            Me._Z4_Percentage = value
        End Set
    End Property

    Public Property Z5_Percentage As String
        Get
            Return Me._Z5_Percentage
        End Get
        Set(value As String)
            Me._Z5_Percentage = value
        End Set
    End Property

    Public Property Z6_Percentage As String
        Get
            Return Me._Z6_Percentage
        End Get
        Set(value As String)
            Me._Z6_Percentage = value
        End Set
    End Property

    Public Property Z7_Percentage As String
        Get
            Return Me._Z7_Percentage
        End Get
        Set(value As String)
            Me._Z7_Percentage = value
        End Set
    End Property

    Public Property Z8_Percentage As String
        Get
            Return Me._Z8_Percentage
        End Get
        Set(value As String)
            Me._Z8_Percentage = value
        End Set
    End Property

    Public Property Z9_Percentage As String
        Get
            Return Me._Z9_Percentage
        End Get
        Set(value As String)
            Me._Z9_Percentage = value
        End Set
    End Property

    Public Property Z10_Percentage As String
        Get
            Return Me._Z10_Percentage
        End Get
        Set(value As String)
            Me._Z10_Percentage = value
        End Set
    End Property

    ''' <summary>
    ''' The Shijou total goes with only S1 to S3. The class has no S4 to S10 share properties.
    ''' </summary>
    Public Property Shijou_Percentage As String
        Get
            Return Me._Shijou_Percentage
        End Get
        Set(value As String)
            Me._Shijou_Percentage = value
        End Set
    End Property

    Public Property S1_Percentage As String
        Get
            Return Me._S1_Percentage
        End Get
        Set(value As String)
            Me._S1_Percentage = value
        End Set
    End Property

    Public Property S2_Percentage As String
        Get
            Return Me._S2_Percentage
        End Get
        Set(value As String)
            Me._S2_Percentage = value
        End Set
    End Property

    Public Property S3_Percentage As String
        Get
            Return Me._S3_Percentage
        End Get
        Set(value As String)
            Me._S3_Percentage = value
        End Set
    End Property

    ''' <summary>
    ''' Setting an SP code leaves its name unchanged. The matching K1_name is a separate field,
    ''' exported 33 columns later at 105.
    ''' </summary>
    Public Property K1_SP_code As String
        Get
            Return Me._K1_SP_code
        End Get
        Set(value As String)
            Me._K1_SP_code = value
        End Set
    End Property

    Public Property K2_SP_code As String
        Get
            Return Me._K2_SP_code
        End Get
        Set(value As String)
            Me._K2_SP_code = value
        End Set
    End Property

    Public Property K3_SP_code As String
        Get
            Return Me._K3_SP_code
        End Get
        Set(value As String)
            Me._K3_SP_code = value
        End Set
    End Property

    Public Property K4_SP_code As String
        Get
            Return Me._K4_SP_code
        End Get
        Set(value As String)
            Me._K4_SP_code = value
        End Set
    End Property

    Public Property K5_SP_code As String
        Get
            Return Me._K5_SP_code
        End Get
        Set(value As String)
            Me._K5_SP_code = value
        End Set
    End Property

    Public Property K6_SP_code As String
        Get
            Return Me._K6_SP_code
        End Get
        Set(value As String)
            Me._K6_SP_code = value
        End Set
    End Property

    Public Property K7_SP_code As String
        Get
            Return Me._K7_SP_code
        End Get
        Set(value As String)
            Me._K7_SP_code = value
        End Set
    End Property

    Public Property K8_SP_code As String
        Get
            Return Me._K8_SP_code
        End Get
        Set(value As String)
            Me._K8_SP_code = value
        End Set
    End Property

    Public Property K9_SP_code As String
        Get
            Return Me._K9_SP_code
        End Get
        Set(value As String)
            Me._K9_SP_code = value
        End Set
    End Property

    Public Property K10_SP_code As String
        Get
            Return Me._K10_SP_code
        End Get
        Set(value As String)
            Me._K10_SP_code = value
        End Set
    End Property

    ''' <summary>
    ''' R1_SP_code is exported at 82, and its name R1_name at 115.
    ''' </summary>
    Public Property R1_SP_code As String
        Get
            Return Me._R1_SP_code
        End Get
        Set(value As String)
            Me._R1_SP_code = value
        End Set
    End Property

    Public Property R2_SP_code As String
        Get
            Return Me._R2_SP_code
        End Get
        Set(value As String)
            Me._R2_SP_code = value
        End Set
    End Property

    Public Property R3_SP_code As String
        Get
            Return Me._R3_SP_code
        End Get
        Set(value As String)
            Me._R3_SP_code = value
        End Set
    End Property

    Public Property R4_SP_code As String
        Get
            Return Me._R4_SP_code
        End Get
        Set(value As String)
            Me._R4_SP_code = value
        End Set
    End Property

    Public Property R5_SP_code As String
        Get
            Return Me._R5_SP_code
        End Get
        Set(value As String)
            Me._R5_SP_code = value
        End Set
    End Property

    Public Property R6_SP_code As String
        Get
            Return Me._R6_SP_code
        End Get
        Set(value As String)
            Me._R6_SP_code = value
        End Set
    End Property

    Public Property R7_SP_code As String
        Get
            Return Me._R7_SP_code
        End Get
        Set(value As String)
            Me._R7_SP_code = value
        End Set
    End Property

    Public Property R8_SP_code As String
        Get
            Return Me._R8_SP_code
        End Get
        Set(value As String)
            Me._R8_SP_code = value
        End Set
    End Property

    Public Property R9_SP_code As String
        Get
            Return Me._R9_SP_code
        End Get
        Set(value As String)
            Me._R9_SP_code = value
        End Set
    End Property

    Public Property R10_SP_code As String
        Get
            Return Me._R10_SP_code
        End Get
        Set(value As String)
            Me._R10_SP_code = value
        End Set
    End Property

    ''' <summary>
    ''' Z1_SP_code is exported at 92, and its name Z1_name at 125.
    ''' </summary>
    Public Property Z1_SP_code As String
        Get
            Return Me._Z1_SP_code
        End Get
        Set(value As String)
            Me._Z1_SP_code = value
        End Set
    End Property

    Public Property Z2_SP_code As String
        Get
            Return Me._Z2_SP_code
        End Get
        Set(value As String)
            Me._Z2_SP_code = value
        End Set
    End Property

    Public Property Z3_SP_code As String
        Get
            Return Me._Z3_SP_code
        End Get
        Set(value As String)
            Me._Z3_SP_code = value
        End Set
    End Property

    Public Property Z4_SP_code As String
        Get
            Return Me._Z4_SP_code
        End Get
        Set(value As String)
            Me._Z4_SP_code = value
        End Set
    End Property

    Public Property Z5_SP_code As String
        Get
            Return Me._Z5_SP_code
        End Get
        Set(value As String)
            Me._Z5_SP_code = value
        End Set
    End Property

    Public Property Z6_SP_code As String
        Get
            Return Me._Z6_SP_code
        End Get
        Set(value As String)
            Me._Z6_SP_code = value
        End Set
    End Property

    Public Property Z7_SP_code As String
        Get
            Return Me._Z7_SP_code
        End Get
        Set(value As String)
            Me._Z7_SP_code = value
        End Set
    End Property

    Public Property Z8_SP_code As String
        Get
            Return Me._Z8_SP_code
        End Get
        Set(value As String)
            Me._Z8_SP_code = value
        End Set
    End Property

    Public Property Z9_SP_code As String
        Get
            Return Me._Z9_SP_code
        End Get
        Set(value As String)
            Me._Z9_SP_code = value
        End Set
    End Property

    Public Property Z10_SP_code As String
        Get
            Return Me._Z10_SP_code
        End Get
        Set(value As String)
            Me._Z10_SP_code = value
        End Set
    End Property

    ''' <summary>
    ''' S1_SP_code is exported at 102, and its name S1_name at 135.
    ''' </summary>
    Public Property S1_SP_code As String
        Get
            Return Me._S1_SP_code
        End Get
        Set(value As String)
            Me._S1_SP_code = value
        End Set
    End Property

    Public Property S2_SP_code As String
        Get
            Return Me._S2_SP_code
        End Get
        Set(value As String)
            Me._S2_SP_code = value
        End Set
    End Property

    Public Property S3_SP_code As String
        Get
            Return Me._S3_SP_code
        End Get
        Set(value As String)
            Me._S3_SP_code = value
        End Set
    End Property

    ''' <summary>
    ''' A name set here can be replaced later by JyokenClassClone_年度改訂＿構成, which copies all 33 names
    ''' from the newer record in one step.
    ''' </summary>
    Public Property K1_name As String
        Get
            Return Me._K1_name
        End Get
        Set(value As String)
            Me._K1_name = value
        End Set
    End Property

    Public Property K2_name As String
        Get
            Return Me._K2_name
        End Get
        Set(value As String)
            Me._K2_name = value
        End Set
    End Property

    Public Property K3_name As String
        Get
            Return Me._K3_name
        End Get
        Set(value As String)
            Me._K3_name = value
        End Set
    End Property

    Public Property K4_name As String
        Get
            Return Me._K4_name
        End Get
        Set(value As String)
            Me._K4_name = value
        End Set
    End Property

    Public Property K5_name As String
        Get
            Return Me._K5_name
        End Get
        Set(value As String)
            Me._K5_name = value
        End Set
    End Property

    Public Property K6_name As String
        Get
            Return Me._K6_name
        End Get
        Set(value As String)
            Me._K6_name = value
        End Set
    End Property

    Public Property K7_name As String
        Get
            Return Me._K7_name
        End Get
        Set(value As String)
            Me._K7_name = value
        End Set
    End Property

    Public Property K8_name As String
        Get
            Return Me._K8_name
        End Get
        Set(value As String)
            Me._K8_name = value
        End Set
    End Property

    Public Property K9_name As String
        Get
            Return Me._K9_name
        End Get
        Set(value As String)
            Me._K9_name = value
        End Set
    End Property

    Public Property K10_name As String
        Get
            Return Me._K10_name
        End Get
        Set(value As String)
            Me._K10_name = value
        End Set
    End Property

    Public Property R1_name As String
        Get
            Return Me._R1_name
        End Get
        Set(value As String)
            Me._R1_name = value
        End Set
    End Property

    Public Property R2_name As String
        Get
            Return Me._R2_name
        End Get
        Set(value As String)
            Me._R2_name = value
        End Set
    End Property

    Public Property R3_name As String
        Get
            Return Me._R3_name
        End Get
        Set(value As String)
            Me._R3_name = value
        End Set
    End Property

    Public Property R4_name As String
        Get
            Return Me._R4_name
        End Get
        Set(value As String)
            Me._R4_name = value
        End Set
    End Property

    Public Property R5_name As String
        Get
            Return Me._R5_name
        End Get
        Set(value As String)
            Me._R5_name = value
        End Set
    End Property

    Public Property R6_name As String
        Get
            Return Me._R6_name
        End Get
        Set(value As String)
            Me._R6_name = value
        End Set
    End Property

    Public Property R7_name As String
        Get
            Return Me._R7_name
        End Get
        Set(value As String)
            Me._R7_name = value
        End Set
    End Property

    Public Property R8_name As String
        Get
            Return Me._R8_name
        End Get
        Set(value As String)
            Me._R8_name = value
        End Set
    End Property

    Public Property R9_name As String
        Get
            Return Me._R9_name
        End Get
        Set(value As String)
            Me._R9_name = value
        End Set
    End Property

    Public Property R10_name As String
        Get
            Return Me._R10_name
        End Get
        Set(value As String)
            Me._R10_name = value
        End Set
    End Property

    Public Property Z1_name As String
        Get
            Return Me._Z1_name
        End Get
        Set(value As String)
            Me._Z1_name = value
        End Set
    End Property

    Public Property Z2_name As String
        Get
            Return Me._Z2_name
        End Get
        Set(value As String)
            Me._Z2_name = value
        End Set
    End Property

    Public Property Z3_name As String
        Get
            Return Me._Z3_name
        End Get
        Set(value As String)
            Me._Z3_name = value
        End Set
    End Property

    Public Property Z4_name As String
        Get
            Return Me._Z4_name
        End Get
        Set(value As String)
            Me._Z4_name = value
        End Set
    End Property

    Public Property Z5_name As String
        Get
            Return Me._Z5_name
        End Get
        Set(value As String)
            Me._Z5_name = value
        End Set
    End Property

    Public Property Z6_name As String
        Get
            Return Me._Z6_name
        End Get
        Set(value As String)
            Me._Z6_name = value
        End Set
    End Property

    Public Property Z7_name As String
        Get
            Return Me._Z7_name
        End Get
        Set(value As String)
            Me._Z7_name = value
        End Set
    End Property

    Public Property Z8_name As String
        Get
            Return Me._Z8_name
        End Get
        Set(value As String)
            Me._Z8_name = value
        End Set
    End Property

    Public Property Z9_name As String
        Get
            Return Me._Z9_name
        End Get
        Set(value As String)
            Me._Z9_name = value
        End Set
    End Property

    Public Property Z10_name As String
        Get
            Return Me._Z10_name
        End Get
        Set(value As String)
            Me._Z10_name = value
        End Set
    End Property

    Public Property S1_name As String
        Get
            Return Me._S1_name
        End Get
        Set(value As String)
            Me._S1_name = value
        End Set
    End Property

    Public Property S2_name As String
        Get
            Return Me._S2_name
        End Get
        Set(value As String)
            Me._S2_name = value
        End Set
    End Property

    Public Property S3_name As String
        Get
            Return Me._S3_name
        End Get
        Set(value As String)
            Me._S3_name = value
        End Set
    End Property

    ''' <summary>
    ''' Flag is text, not Boolean, so any string is kept as it is. It exports at 138.
    ''' </summary>
    Public Property Flag As String
        Get
            Return Me._Flag
        End Get
        Set(value As String)
            Me._Flag = value
        End Set
    End Property

    ''' <summary>
    ''' Rem1 is written by two revisions, 構成 and 条件, so a value set here before either of them runs
    ''' is replaced.
    ''' </summary>
    Public Property Rem1 As String
        Get
            Return Me._Rem1
        End Get
        Set(value As String)
            Me._Rem1 = value
        End Set
    End Property

    ''' <summary>
    ''' Itiran exports at 140. Among the 年度改訂 methods, only the 条件 revision replaces it.
    ''' </summary>
    Public Property Itiran As String
        Get
            Return Me._Itiran
        End Get
        Set(value As String)
            Me._Itiran = value
        End Set
    End Property

    ''' <summary>
    ''' Tanka is separate from Standard_price. Both are exported, Tanka at 141 and the price at 34,
    ''' and the 構成比 revision takes both over in the same call.
    ''' </summary>
    Public Property Tanka As String
        Get
            Return Me._Tanka
        End Get
        Set(value As String)
            Me._Tanka = value
        End Set
    End Property

    ''' <summary>
    ''' Rem2 is at index 144 of the full export. The 144-column export stops at 143, before it.
    ''' </summary>
    Public Property Rem2 As String
        Get
            Return Me._Rem2
        End Get
        Set(value As String)
            Me._Rem2 = value
        End Set
    End Property

    '警告出力テスト用（構成状況集計で使用）

    Public Property 構成番号 As Integer
        Get
            ' Returns 0 when the field was never set, because an Integer cannot hold Nothing. An
            ' unset number and a real 0 therefore look the same.
            Return Me._構成番号
        End Get
        Set(value As Integer)
            ' Any Integer is accepted, negative values included. The full export writes it in
            ' decimal at index 145.
            Me._構成番号 = value
        End Set
    End Property

    Public Property 構成比番号 As Integer
        Get
            ' Exported at 146. Like 構成番号, no 年度改訂 method copies it.
            Return Me._構成比番号
        End Get
        Set(value As Integer)
            Me._構成比番号 = value
        End Set
    End Property

    ''' <summary>
    ''' 条件 exports at 147, in the full export only.
    ''' </summary>
    Public Property 条件 As String
        Get
            Return Me._条件
        End Get
        Set(value As String)
            Me._条件 = value
        End Set
    End Property

    ''' <summary>
    ''' 構成 exports at 148, in the full export only.
    ''' </summary>
    Public Property 構成 As String
        Get
            Return Me._構成
        End Get
        Set(value As String)
            Me._構成 = value
        End Set
    End Property

    ''' <summary>
    ''' 構成比 exports at 149, the last column of the full export.
    ''' </summary>
    Public Property 構成比 As String
        Get
            Return Me._構成比
        End Get
        Set(value As String)
            Me._構成比 = value
        End Set
    End Property

    ''' <summary>
    ''' The language gives this auto-property a hidden field named _SekouNissu. The constructor,
    ''' the clone, the 構成比 revision and both exports use that field directly.
    ''' </summary>
    Public Property SekouNissu As String

    ''' <summary>
    ''' No constructor sets this field. It gets a value only through the property,
    ''' JyokenClassClone or JyokenClassClone_年度改訂＿構成比. Its hidden field _ShiryoPage is exported
    ''' just before SekouNissu.
    ''' </summary>
    Public Property ShiryoPage As String


    ''' <summary>
    ''' Returns a new list of new objects in the same order as the input. An empty list gives an
    ''' empty list. A Nothing list, or a Nothing element, stops with a NullReferenceException.
    ''' Every result takes all its values from the element, so it does not matter which instance
    ''' this is called on.
    ''' </summary>
    Public Function JyokenClassClone_list(lstJyokenClass As List(Of JyokenClass)) As List(Of JyokenClass)
        ' A new list, separate from the input. Adding to or removing from the result leaves the
        ' input list unchanged.
        Dim lstClone As New List(Of JyokenClass)

        ' Elements are visited in list order, so position i of the result holds the copy of input
        ' position i. If the same object appears twice in the input, the result holds two separate
        ' copies, not one shared object.
        For Each jyokenItem As JyokenClass In lstJyokenClass
            ' The copies share their string references with the originals. Strings are
            ' immutable, so changing a field on one object never shows up on the other.
            lstClone.Add(JyokenClassClone(jyokenItem))
        Next

        ' Unless an exception stops the loop, the result has as many elements as the input. For
        ' example, three records in give three new records out, and none of them is the same
        ' object as its source.
        Return lstClone
    End Function

    ''' <summary>
    ''' Builds a new object from Me and then overwrites every field with the value from
    ''' JyokenClass1. The result equals the argument field for field, not Me. A field added to
    ''' the class but left out of this list would silently keep Me's value. A Nothing argument
    ''' throws at the first copy line.
    ''' </summary>
    Public Function JyokenClassClone(JyokenClass1 As JyokenClass) As JyokenClass
        ' If Me is an instance of a derived type, MemberwiseClone returns an object of that same
        ' type. Only the fields declared in this class are overwritten below, so any fields a
        ' derived type adds keep Me's values.
        Dim cloneItem As JyokenClass
        ' MemberwiseClone returns Object. Assigning it to a JyokenClass variable without a
        ' cast compiles only with Option Strict Off.
        cloneItem = Me.MemberwiseClone()

        ' From here on every value comes from JyokenClass1. Only the object itself comes from
        ' Me.
        cloneItem._C_code = JyokenClass1._C_code
        ' Each line copies a field into the field of the same name. A line that wrote into a
        ' neighbour, such as J1 into J2, would still compile and would move the value into another
        ' export column.
        cloneItem._C_code_branch = JyokenClass1._C_code_branch
        cloneItem._C_Name = JyokenClass1._C_Name
        cloneItem._C_Tani = JyokenClass1._C_Tani
        cloneItem._J1_name = JyokenClass1._J1_name
        cloneItem._J2_name = JyokenClass1._J2_name
        cloneItem._J3_name = JyokenClass1._J3_name
        cloneItem._J4_name = JyokenClass1._J4_name
        cloneItem._J5_name = JyokenClass1._J5_name
        cloneItem._J6_name = JyokenClass1._J6_name
        cloneItem._J7_name = JyokenClass1._J7_name
        cloneItem._J8_name = JyokenClass1._J8_name
        cloneItem._J9_name = JyokenClass1._J9_name
        cloneItem._J10_name = JyokenClass1._J10_name
        cloneItem._J11_name = JyokenClass1._J11_name
        cloneItem._J12_name = JyokenClass1._J12_name
        cloneItem._J13_name = JyokenClass1._J13_name
        cloneItem._J14_name = JyokenClass1._J14_name
        cloneItem._J15_name = JyokenClass1._J15_name
        ' Names and values both come from JyokenClass1, so the clone never pairs a condition name
        ' from Me with a value from the argument.
        cloneItem._J1_data = JyokenClass1._J1_data
        cloneItem._J2_data = JyokenClass1._J2_data
        cloneItem._J3_data = JyokenClass1._J3_data
        cloneItem._J4_data = JyokenClass1._J4_data
        cloneItem._J5_data = JyokenClass1._J5_data
        cloneItem._J6_data = JyokenClass1._J6_data
        cloneItem._J7_data = JyokenClass1._J7_data
        cloneItem._J8_data = JyokenClass1._J8_data
        cloneItem._J9_data = JyokenClass1._J9_data
        cloneItem._J10_data = JyokenClass1._J10_data
        cloneItem._J11_data = JyokenClass1._J11_data
        cloneItem._J12_data = JyokenClass1._J12_data
        cloneItem._J13_data = JyokenClass1._J13_data
        cloneItem._J14_data = JyokenClass1._J14_data
        cloneItem._J15_data = JyokenClass1._J15_data
        ' Next come the price and all 37 share fields, in the same group order as the constructor
        ' and the export.
        cloneItem._Standard_price = JyokenClass1._Standard_price
        ' Totals are copied as they are, not rebuilt from their slots. A total in the argument
        ' that differs from the sum of its slots stays different in the clone.
        cloneItem._kikai_Percentage = JyokenClass1._kikai_Percentage
        cloneItem._k1_Percentage = JyokenClass1._k1_Percentage
        cloneItem._k2_Percentage = JyokenClass1._k2_Percentage
        cloneItem._k3_Percentage = JyokenClass1._k3_Percentage
        cloneItem._k4_Percentage = JyokenClass1._k4_Percentage
        cloneItem._k5_Percentage = JyokenClass1._k5_Percentage
        cloneItem._k6_Percentage = JyokenClass1._k6_Percentage
        cloneItem._k7_Percentage = JyokenClass1._k7_Percentage
        cloneItem._k8_Percentage = JyokenClass1._k8_Percentage
        cloneItem._k9_Percentage = JyokenClass1._k9_Percentage
        cloneItem._k10_Percentage = JyokenClass1._k10_Percentage
        cloneItem._Roumu_Percentage = JyokenClass1._Roumu_Percentage
        cloneItem._R1_Percentage = JyokenClass1._R1_Percentage
        cloneItem._R2_Percentage = JyokenClass1._R2_Percentage
        cloneItem._R3_Percentage = JyokenClass1._R3_Percentage
        cloneItem._R4_Percentage = JyokenClass1._R4_Percentage
        cloneItem._R5_Percentage = JyokenClass1._R5_Percentage
        cloneItem._R6_Percentage = JyokenClass1._R6_Percentage
        cloneItem._R7_Percentage = JyokenClass1._R7_Percentage
        cloneItem._R8_Percentage = JyokenClass1._R8_Percentage
        cloneItem._R9_Percentage = JyokenClass1._R9_Percentage
        cloneItem._R10_Percentage = JyokenClass1._R10_Percentage
        cloneItem._Zairyou_Percentage = JyokenClass1._Zairyou_Percentage
        cloneItem._Z1_Percentage = JyokenClass1._Z1_Percentage
        cloneItem._Z2_Percentage = JyokenClass1._Z2_Percentage
        cloneItem._Z3_Percentage = JyokenClass1._Z3_Percentage
        cloneItem._Z4_Percentage = JyokenClass1._Z4_Percentage
        cloneItem._Z5_Percentage = JyokenClass1._Z5_Percentage
        cloneItem._Z6_Percentage = JyokenClass1._Z6_Percentage
        cloneItem._Z7_Percentage = JyokenClass1._Z7_Percentage
        cloneItem._Z8_Percentage = JyokenClass1._Z8_Percentage
        cloneItem._Z9_Percentage = JyokenClass1._Z9_Percentage
        cloneItem._Z10_Percentage = JyokenClass1._Z10_Percentage
        ' Shijou takes four lines, the total and S1 to S3. The share block therefore copies 11 +
        ' 11 + 11 + 4 = 37 fields.
        cloneItem._Shijou_Percentage = JyokenClass1._Shijou_Percentage
        cloneItem._S1_Percentage = JyokenClass1._S1_Percentage
        cloneItem._S2_Percentage = JyokenClass1._S2_Percentage
        cloneItem._S3_Percentage = JyokenClass1._S3_Percentage
        ' All 33 SP codes are copied, then all 33 names, each block in K, R, Z, S order.
        cloneItem._K1_SP_code = JyokenClass1._K1_SP_code
        cloneItem._K2_SP_code = JyokenClass1._K2_SP_code
        cloneItem._K3_SP_code = JyokenClass1._K3_SP_code
        cloneItem._K4_SP_code = JyokenClass1._K4_SP_code
        cloneItem._K5_SP_code = JyokenClass1._K5_SP_code
        cloneItem._K6_SP_code = JyokenClass1._K6_SP_code
        cloneItem._K7_SP_code = JyokenClass1._K7_SP_code
        cloneItem._K8_SP_code = JyokenClass1._K8_SP_code
        cloneItem._K9_SP_code = JyokenClass1._K9_SP_code
        cloneItem._K10_SP_code = JyokenClass1._K10_SP_code
        cloneItem._R1_SP_code = JyokenClass1._R1_SP_code
        cloneItem._R2_SP_code = JyokenClass1._R2_SP_code
        cloneItem._R3_SP_code = JyokenClass1._R3_SP_code
        cloneItem._R4_SP_code = JyokenClass1._R4_SP_code
        cloneItem._R5_SP_code = JyokenClass1._R5_SP_code
        cloneItem._R6_SP_code = JyokenClass1._R6_SP_code
        cloneItem._R7_SP_code = JyokenClass1._R7_SP_code
        cloneItem._R8_SP_code = JyokenClass1._R8_SP_code
        cloneItem._R9_SP_code = JyokenClass1._R9_SP_code
        cloneItem._R10_SP_code = JyokenClass1._R10_SP_code
        cloneItem._Z1_SP_code = JyokenClass1._Z1_SP_code
        cloneItem._Z2_SP_code = JyokenClass1._Z2_SP_code
        cloneItem._Z3_SP_code = JyokenClass1._Z3_SP_code
        cloneItem._Z4_SP_code = JyokenClass1._Z4_SP_code
        cloneItem._Z5_SP_code = JyokenClass1._Z5_SP_code
        cloneItem._Z6_SP_code = JyokenClass1._Z6_SP_code
        cloneItem._Z7_SP_code = JyokenClass1._Z7_SP_code
        cloneItem._Z8_SP_code = JyokenClass1._Z8_SP_code
        cloneItem._Z9_SP_code = JyokenClass1._Z9_SP_code
        cloneItem._Z10_SP_code = JyokenClass1._Z10_SP_code
        cloneItem._S1_SP_code = JyokenClass1._S1_SP_code
        cloneItem._S2_SP_code = JyokenClass1._S2_SP_code
        cloneItem._S3_SP_code = JyokenClass1._S3_SP_code
        ' The order inside this block has no effect on the result, because each line writes a
        ' different field.
        cloneItem._K1_name = JyokenClass1._K1_name
        cloneItem._K2_name = JyokenClass1._K2_name
        cloneItem._K3_name = JyokenClass1._K3_name
        cloneItem._K4_name = JyokenClass1._K4_name
        cloneItem._K5_name = JyokenClass1._K5_name
        cloneItem._K6_name = JyokenClass1._K6_name
        cloneItem._K7_name = JyokenClass1._K7_name
        cloneItem._K8_name = JyokenClass1._K8_name
        cloneItem._K9_name = JyokenClass1._K9_name
        cloneItem._K10_name = JyokenClass1._K10_name
        cloneItem._R1_name = JyokenClass1._R1_name
        cloneItem._R2_name = JyokenClass1._R2_name
        cloneItem._R3_name = JyokenClass1._R3_name
        cloneItem._R4_name = JyokenClass1._R4_name
        cloneItem._R5_name = JyokenClass1._R5_name
        cloneItem._R6_name = JyokenClass1._R6_name
        cloneItem._R7_name = JyokenClass1._R7_name
        cloneItem._R8_name = JyokenClass1._R8_name
        cloneItem._R9_name = JyokenClass1._R9_name
        cloneItem._R10_name = JyokenClass1._R10_name
        cloneItem._Z1_name = JyokenClass1._Z1_name
        cloneItem._Z2_name = JyokenClass1._Z2_name
        cloneItem._Z3_name = JyokenClass1._Z3_name
        cloneItem._Z4_name = JyokenClass1._Z4_name
        cloneItem._Z5_name = JyokenClass1._Z5_name
        cloneItem._Z6_name = JyokenClass1._Z6_name
        cloneItem._Z7_name = JyokenClass1._Z7_name
        cloneItem._Z8_name = JyokenClass1._Z8_name
        cloneItem._Z9_name = JyokenClass1._Z9_name
        cloneItem._Z10_name = JyokenClass1._Z10_name
        cloneItem._S1_name = JyokenClass1._S1_name
        cloneItem._S2_name = JyokenClass1._S2_name
        cloneItem._S3_name = JyokenClass1._S3_name
        ' Flag, Rem1, Itiran and Tanka are copied here in their export order, 138 to 141.
        cloneItem._Flag = JyokenClass1._Flag
        cloneItem._Rem1 = JyokenClass1._Rem1
        cloneItem._Itiran = JyokenClass1._Itiran
        cloneItem._Tanka = JyokenClass1._Tanka

        ' Auto-property fields are copied through their hidden names, the same as the declared
        ' fields.
        cloneItem._ShiryoPage = JyokenClass1._ShiryoPage
        cloneItem._SekouNissu = JyokenClass1._SekouNissu

        ' Rem2 is copied after the two auto-property fields. The order has no effect on the
        ' result, since each assignment writes a separate field.
        cloneItem._Rem2 = JyokenClass1._Rem2

        ' Integers are copied by value. If these are left out, the clone gets Me's numbers
        ' instead of the argument's.
        cloneItem._構成番号 = JyokenClass1._構成番号
        ' For example, if Me holds 5 and the argument holds 0, the clone ends with 0, the
        ' argument's value.
        cloneItem._構成比番号 = JyokenClass1._構成比番号

        ' The three text fields that only the full export writes, 条件, 構成 and 構成比, are copied last.
        cloneItem._条件 = JyokenClass1._条件
        cloneItem._構成 = JyokenClass1._構成
        cloneItem._構成比 = JyokenClass1._構成比

        ' The result is a new object, distinct from both Me and the argument. Setting a property
        ' on it later changes neither of them.
        Return cloneItem
    End Function

    ''' <summary>
    ''' Changes the old-year object in place and returns that same instance. ByVal only stops
    ''' the variable from being swapped; it does not stop changes to the object. Every other
    ''' field, including the code and branch, stays as the old year had it. A Nothing in either
    ''' argument throws. The name contains a full-width underscore, while
    ''' JyokenClassClone_年度改訂_条件 uses an ASCII one.
    ''' </summary>
    Public Function JyokenClassClone_年度改訂＿鏡(ByVal 旧年度JyokenClass As JyokenClass, 新年度JyokenClass As JyokenClass) As JyokenClass
        旧年度JyokenClass._C_Name = 新年度JyokenClass._C_Name
        旧年度JyokenClass._C_Tani = 新年度JyokenClass._C_Tani

        ' Returns the first argument itself, not a copy. The caller's old-year object already
        ' holds the new name and unit.
        Return 旧年度JyokenClass
    End Function


    ''' <summary>
    ''' Takes over the standard price, all 37 share fields, Tanka, ShiryoPage and SekouNissu
    ''' from the newer record, changing the old-year object in place. SP codes and names are
    ''' left to JyokenClassClone_年度改訂＿構成. If only one of the two is applied, the old record ends
    ''' up with shares from one year and codes and names from the other. A Nothing in either
    ''' argument throws.
    ''' </summary>
    Public Function JyokenClassClone_年度改訂＿構成比(ByVal 旧年度JyokenClass As JyokenClass, 新年度JyokenClass As JyokenClass) As JyokenClass
        旧年度JyokenClass._Standard_price = 新年度JyokenClass._Standard_price
        旧年度JyokenClass._kikai_Percentage = 新年度JyokenClass._kikai_Percentage
        旧年度JyokenClass._k1_Percentage = 新年度JyokenClass._k1_Percentage
        旧年度JyokenClass._k2_Percentage = 新年度JyokenClass._k2_Percentage
        旧年度JyokenClass._k3_Percentage = 新年度JyokenClass._k3_Percentage
        旧年度JyokenClass._k4_Percentage = 新年度JyokenClass._k4_Percentage
        旧年度JyokenClass._k5_Percentage = 新年度JyokenClass._k5_Percentage
        旧年度JyokenClass._k6_Percentage = 新年度JyokenClass._k6_Percentage
        旧年度JyokenClass._k7_Percentage = 新年度JyokenClass._k7_Percentage
        旧年度JyokenClass._k8_Percentage = 新年度JyokenClass._k8_Percentage
        旧年度JyokenClass._k9_Percentage = 新年度JyokenClass._k9_Percentage
        旧年度JyokenClass._k10_Percentage = 新年度JyokenClass._k10_Percentage
        旧年度JyokenClass._Roumu_Percentage = 新年度JyokenClass._Roumu_Percentage
        旧年度JyokenClass._R1_Percentage = 新年度JyokenClass._R1_Percentage
        旧年度JyokenClass._R2_Percentage = 新年度JyokenClass._R2_Percentage
        旧年度JyokenClass._R3_Percentage = 新年度JyokenClass._R3_Percentage
        旧年度JyokenClass._R4_Percentage = 新年度JyokenClass._R4_Percentage
        旧年度JyokenClass._R5_Percentage = 新年度JyokenClass._R5_Percentage
        旧年度JyokenClass._R6_Percentage = 新年度JyokenClass._R6_Percentage
        旧年度JyokenClass._R7_Percentage = 新年度JyokenClass._R7_Percentage
        旧年度JyokenClass._R8_Percentage = 新年度JyokenClass._R8_Percentage
        旧年度JyokenClass._R9_Percentage = 新年度JyokenClass._R9_Percentage
        旧年度JyokenClass._R10_Percentage = 新年度JyokenClass._R10_Percentage
        旧年度JyokenClass._Zairyou_Percentage = 新年度JyokenClass._Zairyou_Percentage
        旧年度JyokenClass._Z1_Percentage = 新年度JyokenClass._Z1_Percentage
        旧年度JyokenClass._Z2_Percentage = 新年度JyokenClass._Z2_Percentage
        旧年度JyokenClass._Z3_Percentage = 新年度JyokenClass._Z3_Percentage
        旧年度JyokenClass._Z4_Percentage = 新年度JyokenClass._Z4_Percentage
        旧年度JyokenClass._Z5_Percentage = 新年度JyokenClass._Z5_Percentage
        旧年度JyokenClass._Z6_Percentage = 新年度JyokenClass._Z6_Percentage
        旧年度JyokenClass._Z7_Percentage = 新年度JyokenClass._Z7_Percentage
        旧年度JyokenClass._Z8_Percentage = 新年度JyokenClass._Z8_Percentage
        旧年度JyokenClass._Z9_Percentage = 新年度JyokenClass._Z9_Percentage
        旧年度JyokenClass._Z10_Percentage = 新年度JyokenClass._Z10_Percentage
        旧年度JyokenClass._Shijou_Percentage = 新年度JyokenClass._Shijou_Percentage
        旧年度JyokenClass._S1_Percentage = 新年度JyokenClass._S1_Percentage
        旧年度JyokenClass._S2_Percentage = 新年度JyokenClass._S2_Percentage
        旧年度JyokenClass._S3_Percentage = 新年度JyokenClass._S3_Percentage

        旧年度JyokenClass._Tanka = 新年度JyokenClass._Tanka

        旧年度JyokenClass._ShiryoPage = 新年度JyokenClass._ShiryoPage
        旧年度JyokenClass._SekouNissu = 新年度JyokenClass._SekouNissu
        ' The same instance as the first argument. The caller's old-year object has already
        ' been changed.
        Return 旧年度JyokenClass
    End Function


    ''' <summary>
    ''' Takes over all 33 SP codes, all 33 names, Flag and Rem1 from the newer record, changing
    ''' the old-year object in place. No share or price field is touched here. A Nothing in
    ''' either argument throws.
    ''' </summary>
    Public Function JyokenClassClone_年度改訂＿構成(ByVal 旧年度JyokenClass As JyokenClass, 新年度JyokenClass As JyokenClass) As JyokenClass
        旧年度JyokenClass._K1_SP_code = 新年度JyokenClass._K1_SP_code
        旧年度JyokenClass._K2_SP_code = 新年度JyokenClass._K2_SP_code
        旧年度JyokenClass._K3_SP_code = 新年度JyokenClass._K3_SP_code
        旧年度JyokenClass._K4_SP_code = 新年度JyokenClass._K4_SP_code
        旧年度JyokenClass._K5_SP_code = 新年度JyokenClass._K5_SP_code
        旧年度JyokenClass._K6_SP_code = 新年度JyokenClass._K6_SP_code
        旧年度JyokenClass._K7_SP_code = 新年度JyokenClass._K7_SP_code
        旧年度JyokenClass._K8_SP_code = 新年度JyokenClass._K8_SP_code
        旧年度JyokenClass._K9_SP_code = 新年度JyokenClass._K9_SP_code
        旧年度JyokenClass._K10_SP_code = 新年度JyokenClass._K10_SP_code
        旧年度JyokenClass._R1_SP_code = 新年度JyokenClass._R1_SP_code
        旧年度JyokenClass._R2_SP_code = 新年度JyokenClass._R2_SP_code
        旧年度JyokenClass._R3_SP_code = 新年度JyokenClass._R3_SP_code
        旧年度JyokenClass._R4_SP_code = 新年度JyokenClass._R4_SP_code
        旧年度JyokenClass._R5_SP_code = 新年度JyokenClass._R5_SP_code
        旧年度JyokenClass._R6_SP_code = 新年度JyokenClass._R6_SP_code
        旧年度JyokenClass._R7_SP_code = 新年度JyokenClass._R7_SP_code
        旧年度JyokenClass._R8_SP_code = 新年度JyokenClass._R8_SP_code
        旧年度JyokenClass._R9_SP_code = 新年度JyokenClass._R9_SP_code
        旧年度JyokenClass._R10_SP_code = 新年度JyokenClass._R10_SP_code
        旧年度JyokenClass._Z1_SP_code = 新年度JyokenClass._Z1_SP_code
        旧年度JyokenClass._Z2_SP_code = 新年度JyokenClass._Z2_SP_code
        旧年度JyokenClass._Z3_SP_code = 新年度JyokenClass._Z3_SP_code
        旧年度JyokenClass._Z4_SP_code = 新年度JyokenClass._Z4_SP_code
        旧年度JyokenClass._Z5_SP_code = 新年度JyokenClass._Z5_SP_code
        旧年度JyokenClass._Z6_SP_code = 新年度JyokenClass._Z6_SP_code
        旧年度JyokenClass._Z7_SP_code = 新年度JyokenClass._Z7_SP_code
        旧年度JyokenClass._Z8_SP_code = 新年度JyokenClass._Z8_SP_code
        旧年度JyokenClass._Z9_SP_code = 新年度JyokenClass._Z9_SP_code
        旧年度JyokenClass._Z10_SP_code = 新年度JyokenClass._Z10_SP_code
        旧年度JyokenClass._S1_SP_code = 新年度JyokenClass._S1_SP_code
        旧年度JyokenClass._S2_SP_code = 新年度JyokenClass._S2_SP_code
        旧年度JyokenClass._S3_SP_code = 新年度JyokenClass._S3_SP_code
        旧年度JyokenClass._K1_name = 新年度JyokenClass._K1_name
        旧年度JyokenClass._K2_name = 新年度JyokenClass._K2_name
        旧年度JyokenClass._K3_name = 新年度JyokenClass._K3_name
        旧年度JyokenClass._K4_name = 新年度JyokenClass._K4_name
        旧年度JyokenClass._K5_name = 新年度JyokenClass._K5_name
        旧年度JyokenClass._K6_name = 新年度JyokenClass._K6_name
        旧年度JyokenClass._K7_name = 新年度JyokenClass._K7_name
        旧年度JyokenClass._K8_name = 新年度JyokenClass._K8_name
        旧年度JyokenClass._K9_name = 新年度JyokenClass._K9_name
        旧年度JyokenClass._K10_name = 新年度JyokenClass._K10_name
        旧年度JyokenClass._R1_name = 新年度JyokenClass._R1_name
        旧年度JyokenClass._R2_name = 新年度JyokenClass._R2_name
        旧年度JyokenClass._R3_name = 新年度JyokenClass._R3_name
        旧年度JyokenClass._R4_name = 新年度JyokenClass._R4_name
        旧年度JyokenClass._R5_name = 新年度JyokenClass._R5_name
        旧年度JyokenClass._R6_name = 新年度JyokenClass._R6_name
        旧年度JyokenClass._R7_name = 新年度JyokenClass._R7_name
        旧年度JyokenClass._R8_name = 新年度JyokenClass._R8_name
        旧年度JyokenClass._R9_name = 新年度JyokenClass._R9_name
        旧年度JyokenClass._R10_name = 新年度JyokenClass._R10_name
        旧年度JyokenClass._Z1_name = 新年度JyokenClass._Z1_name
        旧年度JyokenClass._Z2_name = 新年度JyokenClass._Z2_name
        旧年度JyokenClass._Z3_name = 新年度JyokenClass._Z3_name
        旧年度JyokenClass._Z4_name = 新年度JyokenClass._Z4_name
        旧年度JyokenClass._Z5_name = 新年度JyokenClass._Z5_name
        旧年度JyokenClass._Z6_name = 新年度JyokenClass._Z6_name
        旧年度JyokenClass._Z7_name = 新年度JyokenClass._Z7_name
        旧年度JyokenClass._Z8_name = 新年度JyokenClass._Z8_name
        旧年度JyokenClass._Z9_name = 新年度JyokenClass._Z9_name
        旧年度JyokenClass._Z10_name = 新年度JyokenClass._Z10_name
        旧年度JyokenClass._S1_name = 新年度JyokenClass._S1_name
        旧年度JyokenClass._S2_name = 新年度JyokenClass._S2_name
        旧年度JyokenClass._S3_name = 新年度JyokenClass._S3_name
        旧年度JyokenClass._Flag = 新年度JyokenClass._Flag
        旧年度JyokenClass._Rem1 = 新年度JyokenClass._Rem1
        ' The same instance as the first argument, already changed.
        Return 旧年度JyokenClass
    End Function


    ''' <summary>
    ''' Takes over all fifteen condition names and values, plus Rem1, Itiran and Rem2, changing
    ''' the old-year object in place. Rem1 is also taken over by the 構成 revision. Tanka is not
    ''' touched here. A Nothing in either argument throws.
    ''' </summary>
    Public Function JyokenClassClone_年度改訂_条件(ByVal 旧年度JyokenClass As JyokenClass, 新年度JyokenClass As JyokenClass) As JyokenClass
        旧年度JyokenClass._J1_name = 新年度JyokenClass._J1_name
        旧年度JyokenClass._J2_name = 新年度JyokenClass._J2_name
        旧年度JyokenClass._J3_name = 新年度JyokenClass._J3_name
        旧年度JyokenClass._J4_name = 新年度JyokenClass._J4_name
        旧年度JyokenClass._J5_name = 新年度JyokenClass._J5_name
        旧年度JyokenClass._J6_name = 新年度JyokenClass._J6_name
        旧年度JyokenClass._J7_name = 新年度JyokenClass._J7_name
        旧年度JyokenClass._J8_name = 新年度JyokenClass._J8_name
        旧年度JyokenClass._J9_name = 新年度JyokenClass._J9_name
        旧年度JyokenClass._J10_name = 新年度JyokenClass._J10_name
        旧年度JyokenClass._J11_name = 新年度JyokenClass._J11_name
        旧年度JyokenClass._J12_name = 新年度JyokenClass._J12_name
        旧年度JyokenClass._J13_name = 新年度JyokenClass._J13_name
        旧年度JyokenClass._J14_name = 新年度JyokenClass._J14_name
        旧年度JyokenClass._J15_name = 新年度JyokenClass._J15_name
        旧年度JyokenClass._J1_data = 新年度JyokenClass._J1_data
        旧年度JyokenClass._J2_data = 新年度JyokenClass._J2_data
        旧年度JyokenClass._J3_data = 新年度JyokenClass._J3_data
        旧年度JyokenClass._J4_data = 新年度JyokenClass._J4_data
        旧年度JyokenClass._J5_data = 新年度JyokenClass._J5_data
        旧年度JyokenClass._J6_data = 新年度JyokenClass._J6_data
        旧年度JyokenClass._J7_data = 新年度JyokenClass._J7_data
        旧年度JyokenClass._J8_data = 新年度JyokenClass._J8_data
        旧年度JyokenClass._J9_data = 新年度JyokenClass._J9_data
        旧年度JyokenClass._J10_data = 新年度JyokenClass._J10_data
        旧年度JyokenClass._J11_data = 新年度JyokenClass._J11_data
        旧年度JyokenClass._J12_data = 新年度JyokenClass._J12_data
        旧年度JyokenClass._J13_data = 新年度JyokenClass._J13_data
        旧年度JyokenClass._J14_data = 新年度JyokenClass._J14_data
        旧年度JyokenClass._J15_data = 新年度JyokenClass._J15_data

        旧年度JyokenClass._Rem1 = 新年度JyokenClass._Rem1
        旧年度JyokenClass._Itiran = 新年度JyokenClass._Itiran
        旧年度JyokenClass._Rem2 = 新年度JyokenClass._Rem2
        ' The same instance as the first argument, already changed.
        Return 旧年度JyokenClass
    End Function



    ''' <summary>
    ''' Gives 150 tab-separated columns: the 144 from JyokenClassToCsv_Tab_改訂, then Rem2 at
    ''' index 144, 構成番号 at 145, 構成比番号 at 146, 条件 at 147, 構成 at 148 and 構成比 at 149, counting from
    ''' 0. No line break is appended.
    ''' </summary>
    Public Function JyokenClassToCsv_Tab(ByRef JyokenClass1 As JyokenClass) As String
        ' The & operator turns the two Integer fields into decimal text, so an unset number is
        ' written as 0. There is no quoting or escaping. A value that holds a tab or a line
        ' break splits into extra columns or lines.
        Return JyokenClassToCsv_Tab_改訂(JyokenClass1) & vbTab & JyokenClass1._Rem2 &
           vbTab & JyokenClass1._構成番号 &
           vbTab & JyokenClass1._構成比番号 &
           vbTab & JyokenClass1._条件 &
           vbTab & JyokenClass1._構成 &
           vbTab & JyokenClass1._構成比

    End Function


    ''' <summary>
    ''' Gives 144 tab-separated columns, counting from 0. Index 0 is the code, 1 the branch, 2
    ''' the name and 3 the unit. Indexes 4 to 18 hold the condition names and 19 to 33 the
    ''' condition values. Index 34 is the standard price. Indexes 35 to 71 hold the shares:
    ''' kikai at 35, Roumu at 46, Zairyou at 57, Shijou at 68. Indexes 72 to 104 hold the SP
    ''' codes and 105 to 137 the slot names. Then come Flag at 138, Rem1 at 139, Itiran at 140,
    ''' Tanka at 141, ShiryoPage at 142 and SekouNissu at 143.
    ''' </summary>
    Public Function JyokenClassToCsv_Tab_改訂(ByRef JyokenClass1 As JyokenClass) As String
        ' With both operands typed as String, + joins them as text and treats Nothing as
        ' empty, so an unset field becomes an empty column and the column count stays fixed.
        ' Inserting or moving a field here shifts every later index, and the columns appended
        ' by JyokenClassToCsv_Tab move with them.
        Return JyokenClass1._C_code + vbTab + JyokenClass1._C_code_branch +
           vbTab + JyokenClass1._C_Name +
           vbTab + JyokenClass1._C_Tani +
           vbTab + JyokenClass1._J1_name +
           vbTab + JyokenClass1._J2_name +
           vbTab + JyokenClass1._J3_name +
           vbTab + JyokenClass1._J4_name +
           vbTab + JyokenClass1._J5_name +
           vbTab + JyokenClass1._J6_name +
           vbTab + JyokenClass1._J7_name +
           vbTab + JyokenClass1._J8_name +
           vbTab + JyokenClass1._J9_name +
           vbTab + JyokenClass1._J10_name +
           vbTab + JyokenClass1._J11_name +
           vbTab + JyokenClass1._J12_name +
           vbTab + JyokenClass1._J13_name +
           vbTab + JyokenClass1._J14_name +
           vbTab + JyokenClass1._J15_name +
           vbTab + JyokenClass1._J1_data +
           vbTab + JyokenClass1._J2_data +
           vbTab + JyokenClass1._J3_data +
           vbTab + JyokenClass1._J4_data +
           vbTab + JyokenClass1._J5_data +
           vbTab + JyokenClass1._J6_data +
           vbTab + JyokenClass1._J7_data +
           vbTab + JyokenClass1._J8_data +
           vbTab + JyokenClass1._J9_data +
           vbTab + JyokenClass1._J10_data +
           vbTab + JyokenClass1._J11_data +
           vbTab + JyokenClass1._J12_data +
           vbTab + JyokenClass1._J13_data +
           vbTab + JyokenClass1._J14_data +
           vbTab + JyokenClass1._J15_data +
           vbTab + JyokenClass1._Standard_price +
           vbTab + JyokenClass1._kikai_Percentage +
           vbTab + JyokenClass1._k1_Percentage +
           vbTab + JyokenClass1._k2_Percentage +
           vbTab + JyokenClass1._k3_Percentage +
           vbTab + JyokenClass1._k4_Percentage +
           vbTab + JyokenClass1._k5_Percentage +
           vbTab + JyokenClass1._k6_Percentage +
           vbTab + JyokenClass1._k7_Percentage +
           vbTab + JyokenClass1._k8_Percentage +
           vbTab + JyokenClass1._k9_Percentage +
           vbTab + JyokenClass1._k10_Percentage +
           vbTab + JyokenClass1._Roumu_Percentage +
           vbTab + JyokenClass1._R1_Percentage +
           vbTab + JyokenClass1._R2_Percentage +
           vbTab + JyokenClass1._R3_Percentage +
           vbTab + JyokenClass1._R4_Percentage +
           vbTab + JyokenClass1._R5_Percentage +
           vbTab + JyokenClass1._R6_Percentage +
           vbTab + JyokenClass1._R7_Percentage +
           vbTab + JyokenClass1._R8_Percentage +
           vbTab + JyokenClass1._R9_Percentage +
           vbTab + JyokenClass1._R10_Percentage +
           vbTab + JyokenClass1._Zairyou_Percentage +
           vbTab + JyokenClass1._Z1_Percentage +
           vbTab + JyokenClass1._Z2_Percentage +
           vbTab + JyokenClass1._Z3_Percentage +
           vbTab + JyokenClass1._Z4_Percentage +
           vbTab + JyokenClass1._Z5_Percentage +
           vbTab + JyokenClass1._Z6_Percentage +
           vbTab + JyokenClass1._Z7_Percentage +
           vbTab + JyokenClass1._Z8_Percentage +
           vbTab + JyokenClass1._Z9_Percentage +
           vbTab + JyokenClass1._Z10_Percentage +
           vbTab + JyokenClass1._Shijou_Percentage +
           vbTab + JyokenClass1._S1_Percentage +
           vbTab + JyokenClass1._S2_Percentage +
           vbTab + JyokenClass1._S3_Percentage +
           vbTab + JyokenClass1._K1_SP_code +
           vbTab + JyokenClass1._K2_SP_code +
           vbTab + JyokenClass1._K3_SP_code +
           vbTab + JyokenClass1._K4_SP_code +
           vbTab + JyokenClass1._K5_SP_code +
           vbTab + JyokenClass1._K6_SP_code +
           vbTab + JyokenClass1._K7_SP_code +
           vbTab + JyokenClass1._K8_SP_code +
           vbTab + JyokenClass1._K9_SP_code +
           vbTab + JyokenClass1._K10_SP_code +
           vbTab + JyokenClass1._R1_SP_code +
           vbTab + JyokenClass1._R2_SP_code +
           vbTab + JyokenClass1._R3_SP_code +
           vbTab + JyokenClass1._R4_SP_code +
           vbTab + JyokenClass1._R5_SP_code +
           vbTab + JyokenClass1._R6_SP_code +
           vbTab + JyokenClass1._R7_SP_code +
           vbTab + JyokenClass1._R8_SP_code +
           vbTab + JyokenClass1._R9_SP_code +
           vbTab + JyokenClass1._R10_SP_code +
           vbTab + JyokenClass1._Z1_SP_code +
           vbTab + JyokenClass1._Z2_SP_code +
           vbTab + JyokenClass1._Z3_SP_code +
           vbTab + JyokenClass1._Z4_SP_code +
           vbTab + JyokenClass1._Z5_SP_code +
           vbTab + JyokenClass1._Z6_SP_code +
           vbTab + JyokenClass1._Z7_SP_code +
           vbTab + JyokenClass1._Z8_SP_code +
           vbTab + JyokenClass1._Z9_SP_code +
           vbTab + JyokenClass1._Z10_SP_code +
           vbTab + JyokenClass1._S1_SP_code +
           vbTab + JyokenClass1._S2_SP_code +
           vbTab + JyokenClass1._S3_SP_code +
           vbTab + JyokenClass1._K1_name +
           vbTab + JyokenClass1._K2_name +
           vbTab + JyokenClass1._K3_name +
           vbTab + JyokenClass1._K4_name +
           vbTab + JyokenClass1._K5_name +
           vbTab + JyokenClass1._K6_name +
           vbTab + JyokenClass1._K7_name +
           vbTab + JyokenClass1._K8_name +
           vbTab + JyokenClass1._K9_name +
           vbTab + JyokenClass1._K10_name +
           vbTab + JyokenClass1._R1_name +
           vbTab + JyokenClass1._R2_name +
           vbTab + JyokenClass1._R3_name +
           vbTab + JyokenClass1._R4_name +
           vbTab + JyokenClass1._R5_name +
           vbTab + JyokenClass1._R6_name +
           vbTab + JyokenClass1._R7_name +
           vbTab + JyokenClass1._R8_name +
           vbTab + JyokenClass1._R9_name +
           vbTab + JyokenClass1._R10_name +
           vbTab + JyokenClass1._Z1_name +
           vbTab + JyokenClass1._Z2_name +
           vbTab + JyokenClass1._Z3_name +
           vbTab + JyokenClass1._Z4_name +
           vbTab + JyokenClass1._Z5_name +
           vbTab + JyokenClass1._Z6_name +
           vbTab + JyokenClass1._Z7_name +
           vbTab + JyokenClass1._Z8_name +
           vbTab + JyokenClass1._Z9_name +
           vbTab + JyokenClass1._Z10_name +
           vbTab + JyokenClass1._S1_name +
           vbTab + JyokenClass1._S2_name +
           vbTab + JyokenClass1._S3_name +
           vbTab + JyokenClass1._Flag +
           vbTab + JyokenClass1._Rem1 +
           vbTab + JyokenClass1._Itiran +
           vbTab + JyokenClass1._Tanka +
           vbTab + JyokenClass1._ShiryoPage +
           vbTab + JyokenClass1._SekouNissu
    End Function
End Class
