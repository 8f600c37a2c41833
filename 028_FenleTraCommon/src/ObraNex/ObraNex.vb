Imports System.Globalization

Namespace ObraNex
''' <summary>
''' Date, number and text helpers. Era formats ("gg") use the Japanese calendar.
''' </summary>
Public Class ObraNex

    ''' <summary>
    ''' 日付を書式の文字列にする。"年度" を含む書式は四月始まりの和暦年度（例 令和01年度）。
    ''' 日付でない値はそのまま返す
    ''' </summary>
    Public Function Date_Time(ByVal strFormat As String, ByVal value As Object) As String
        ' Anything IsDate rejects comes back through CStr unformatted.
        If Not IsDate(value) Then Return CStr(value)
        Dim dat As Date = CDate(value)
        Dim wareki As New CultureInfo("ja-JP")
        ' A fresh ja-JP culture on JapaneseCalendar makes "gg" print the era name and "yy" the
        ' year within that era.
        wareki.DateTimeFormat.Calendar = New JapaneseCalendar
        ' Any format containing 年度 is replaced by this fixed one. Going back three months moves
        ' January to March into the previous fiscal year: 10 February 2020 becomes November 2019,
        ' printed as 令和01年度.
        If strFormat.Contains("年度") Then Return dat.AddMonths(-3).ToString("ggyy'年度'", wareki)
        If strFormat.Contains("g") Then Return dat.ToString(strFormat, wareki)
        Return dat.ToString(strFormat)
    End Function

    ''' <summary>
    ''' 数値を書式の文字列にする（"D7" なら 7 桁の 0 埋め）
    ''' </summary>
    Public Function StrSuti(ByVal strFormat As String, ByVal value As Object) As String
        ' "D" formats only apply to integers, so the value goes through Long, where CLng rounds
        ' fractions to even. "D7" turns 42 into "0000042".
        If strFormat.StartsWith("D") Then Return CLng(value).ToString(strFormat)
        Return CDec(value).ToString(strFormat)
    End Function

    ''' <summary>
    ''' パラメータ文字列（キー=値;）に入れられない文字 ; と = を全角にする
    ''' </summary>
    Public Function XmlKinshiMojiChikan(ByVal strValue As Object) As String
        Return XmlKinshiMojiChikan(strValue, ";=", "；＝")
    End Function

    ''' <summary>
    ''' strKinshiMoji の各文字を strChikanMoji の同じ位置の文字に置き換える
    ''' </summary>
    Public Function XmlKinshiMojiChikan(ByVal strValue As Object, ByVal strKinshiMoji As String, ByVal strChikanMoji As String) As String
        Dim str As String = If(IsDBNull(strValue), "", CStr(strValue))
        For i As Integer = 0 To strKinshiMoji.Length - 1
            ' Characters pair by position. Past the end of strChikanMoji, Mid gives "" and the
            ' character is removed.
            str = str.Replace(strKinshiMoji(i), Mid(strChikanMoji, i + 1, 1))
        Next
        Return str
    End Function

    ''' <summary>
    ''' 小数点を intDotPosition 桁目に揃えた幅 intWidth の文字列（小数は intDecimals 桁まで、末尾の 0 は省く）。
    ''' 数値でない値はそのまま返す
    ''' </summary>
    Public Function SyosyKetaHyoji(ByVal strValue As String, ByVal intWidth As Integer, ByVal intDotPosition As Integer, ByVal intDecimals As Integer) As String
        If Not IsNumeric(strValue) Then Return strValue
        ' The format adds group separators and up to intDecimals decimals without trailing zeros,
        ' and prints no point when none remain. "1234.50" with 2 decimals gives "1,234.5", split
        ' into "1,234" and "5".
        Dim parts As String() = CDec(strValue).ToString("#,0." & New String("#"c, intDecimals)).Split("."c)
        Dim strDecimal As String = If(parts.Length > 1, "." & parts(1), "")
        ' With width 10 and dot 6, "1,234" padded to 5 plus ".5" padded to 5 gives "1,234.5   ".
        ' Padding never shortens, so a longer integer part shifts the point right.
        Return parts(0).PadLeft(intDotPosition - 1) & strDecimal.PadRight(intWidth - intDotPosition + 1)
    End Function

    ''' <summary>
    ''' strValueFrom（単位 strUnitFrom）を単位 strUnitTo の値にして strValueTo に返す。
    ''' 長さ、面積、体積、重さの単位どうしで換算できない時は False
    ''' </summary>
    Public Function 単位変換(ByRef strValueTo As String, ByVal strUnitTo As String, ByVal strValueFrom As String, ByVal strUnitFrom As String) As Boolean
        Dim rateTo As Double, rateFrom As Double
        Dim kindTo As String = 単位(strUnitTo, rateTo)
        ' An unknown source unit has kind "", which never equals a known kindTo. So mismatched
        ' units, unknown units and non-numeric values all fail and leave strValueTo untouched.
        If kindTo = "" OrElse kindTo <> 単位(strUnitFrom, rateFrom) OrElse Not IsNumeric(strValueFrom) Then Return False
        ' Conversion goes through the base unit: 2.5 km to m is 2.5 × 1000 / 1 = 2500.
        strValueTo = Format$(CDbl(strValueFrom) * rateFrom / rateTo)
        Return True
    End Function

    ''' <summary>
    ''' 単位の種類（長さ、面積、体積、重さ）と基準単位（m, m2, m3, kg）への倍率。知らない単位は ""
    ''' </summary>
    Private Function 単位(ByVal strUnit As String, ByRef rate As Double) As String
        ' Narrowing and lowercasing let "ＫＭ" and "Km" match "km"; ㎡, ㎥ and ℓ are spelled out
        ' before lookup.
        Dim str As String = StrConv(strUnit, VbStrConv.Narrow).ToLower.Replace("㎡", "m2").Replace("㎥", "m3").Replace("ℓ", "l").Trim
        Dim units As New Dictionary(Of String, Object()) From {
            {"km", {"長さ", 1000.0}}, {"m", {"長さ", 1.0}}, {"cm", {"長さ", 0.01}}, {"mm", {"長さ", 0.001}},
            {"km2", {"面積", 1000000.0}}, {"ha", {"面積", 10000.0}}, {"a", {"面積", 100.0}}, {"m2", {"面積", 1.0}}, {"cm2", {"面積", 0.0001}},
            {"m3", {"体積", 1.0}}, {"l", {"体積", 0.001}}, {"cm3", {"体積", 0.000001}}, {"ml", {"体積", 0.000001}},
            {"t", {"重さ", 1000.0}}, {"kg", {"重さ", 1.0}}, {"g", {"重さ", 0.001}}}
        If Not units.ContainsKey(str) Then Return ""
        rate = CDbl(units(str)(1))
        Return CStr(units(str)(0))
    End Function

    ''' <summary>
    ''' 集計関数 max, min, ave, sum（引数 Tt6(0) ～ Tt6(intCount - 1)）。strType が "A" の max, min は文字列で比べる
    ''' </summary>
    Public Function Function_Syukei(ByVal strFunction As String, ByVal Tt6() As String, ByVal intCount As Integer, ByVal strType As String) As String
        ' With zero values, sum gives "0", numeric max, min and ave throw, and the "A" max and min
        ' return Nothing.
        Dim values As String() = Tt6.Take(intCount).ToArray()
        If strType = "A" AndAlso (strFunction = "max" OrElse strFunction = "min") Then
            ' Comparison is by text, so the max of "9" and "10" is "9".
            Return If(strFunction = "max", values.Max(), values.Min())
        End If
        ' Val reads only a leading number, else 0, so "1,000" reads as 1.
        Dim numbers As Double() = values.Select(Function(v) Val(v)).ToArray()
        Select Case strFunction
            Case "max" : Return Format$(numbers.Max())
            Case "min" : Return Format$(numbers.Min())
            Case "ave" : Return Format$(numbers.Average())
            Case Else : Return Format$(numbers.Sum())
        End Select
    End Function

    ''' <summary>
    ''' 数値関数（値は Tt6(intIndex)、続く引数はその後ろ）。有効桁は Tt6(intIndex + 1) 桁に丸める。
    ''' 上下限ﾁｪｯｸは値を下限 Tt6(intIndex + 1)、上限 Tt6(intIndex + 2) の範囲に収め、上下限ﾁｪｯｸ出力は
    ''' 範囲外の時 "下限" 又は "上限"、範囲内は "" を返す
    ''' </summary>
    Public Function Function_Calculation(ByVal strFunction As String, ByVal Tt6() As String, ByVal intIndex As Integer) As String
        Dim value As Double = Val(Tt6(intIndex))
        Select Case strFunction
            Case "abs" : Return Format$(Math.Abs(value))
            Case "atn" : Return Format$(Math.Atan(value))
            Case "cos" : Return Format$(Math.Cos(value))
            Case "exp" : Return Format$(Math.Exp(value))
            Case "fix" : Return Format$(Fix(value))
            Case "int" : Return Format$(Int(value))
            Case "log" : Return Format$(Math.Log(value))
            Case "rnd" : Return Format$(Rnd())
            Case "sgn" : Return Format$(Math.Sign(value))
            Case "sin" : Return Format$(Math.Sin(value))
            Case "sqr" : Return Format$(Math.Sqrt(value))
            Case "tan" : Return Format$(Math.Tan(value))
            Case "有効桁"
                ' Log10(0) is negative infinity, so zero is answered first.
                If value = 0 Then Return "0"
                ' For 12345 to 3 digits the magnitude is 4 and the scale is 10^(3 - 1 - 4) = 0.01,
                ' so 123.45 rounds to 123, giving 12300.
                Dim scale As Double = 10 ^ (Val(Tt6(intIndex + 1)) - 1 - Math.Floor(Math.Log10(Math.Abs(value))))
                ' Halves round away from zero: 2.5 to one digit gives 3, not 2.
                Return Format$(Math.Round(value * scale, MidpointRounding.AwayFromZero) / scale)
            Case "上下限ﾁｪｯｸ"
                ' The lower bound applies first, then the upper, so 15 in 0 to 10 gives 10. With
                ' the bounds crossed the upper wins, so 5 in 10 to 8 gives 8.
                Return Format$(Math.Min(Math.Max(value, Val(Tt6(intIndex + 1))), Val(Tt6(intIndex + 2))))
            ' Every unmatched name reaches this check, not just 上下限ﾁｪｯｸ出力, and an empty bound
            ' reads as 0.
            Case Else
                If value < Val(Tt6(intIndex + 1)) Then Return "下限"
                If value > Val(Tt6(intIndex + 2)) Then Return "上限"
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' VB の文字列関数（引数 Tt6(0) ～ Tt6(intCount - 1)）。取り消しは "" を返す
    ''' </summary>
    Public Function Function_String(ByVal strFunction As String, ByVal Tt6() As String, ByVal intCount As Integer) As String
        Select Case strFunction
            Case "format$" : Return Format(Val(Tt6(0)), Tt6(1))
            ' With three arguments Tt6(0) is the 1-based start, and InStr gives 0 when the text is
            ' not found.
            Case "instr" : Return If(intCount >= 3, InStr(CInt(Val(Tt6(0))), Tt6(1), Tt6(2)), InStr(Tt6(0), Tt6(1))).ToString
            Case "lcase$" : Return LCase(Tt6(0))
            Case "left$" : Return Left(Tt6(0), CInt(Val(Tt6(1))))
            Case "ltrim$" : Return LTrim(Tt6(0))
            Case "mid$" : Return If(intCount >= 3, Mid(Tt6(0), CInt(Val(Tt6(1))), CInt(Val(Tt6(2)))), Mid(Tt6(0), CInt(Val(Tt6(1)))))
            Case "right$" : Return Right(Tt6(0), CInt(Val(Tt6(1))))
            Case "rtrim$" : Return RTrim(Tt6(0))
            Case "trim$" : Return Trim(Tt6(0))
            Case "ucase$" : Return UCase(Tt6(0))
            Case "val" : Return Format$(Val(Tt6(0)))
            Case "len" : Return Len(Tt6(0)).ToString
            ' Str keeps a leading space for non-negative numbers, so 5 gives " 5".
            Case "str$" : Return Str(Val(Tt6(0)))
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' 日付関数 month, day, year と、和暦の年月日にする 歩掛年月日
    ''' </summary>
    Public Function Function_Date(ByVal strFunction As String, ByVal Tt6() As String, ByVal intCount As Integer) As String
        Select Case strFunction
            Case "month" : Return Month(CDate(Tt6(0))).ToString
            Case "day" : Return Microsoft.VisualBasic.Day(CDate(Tt6(0))).ToString
            Case "year" : Return Year(CDate(Tt6(0))).ToString
            ' Every other name gets the era form: 1 April 2020 gives 令和02年04月01日, and a non-date
            ' comes back unchanged.
            Case Else : Return Date_Time("ggyy年MM月dd日", Tt6(0))
        End Select
    End Function

End Class
End Namespace
