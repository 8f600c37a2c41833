''' <summary>
''' Excel column letters and cell addresses.
''' </summary>
Public Class SkExcel
    ''' <summary>
    ''' 列番号を列文字にする（1 → A、27 → AA）
    ''' </summary>
    Public Function ExcelColNotoChr(ByVal intCol As Integer) As String
        Dim strCol As String = ""
        Do While intCol > 0
            ' Column letters have no zero digit, so 1 is subtracted before each step. For 27 this
            ' gives "A", then 26 \ 26 = 1 gives another "A", so "AA".
            strCol = Chr(Asc("A") + (intCol - 1) Mod 26) & strCol
            intCol = (intCol - 1) \ 26
        Loop
        Return strCol
    End Function

    ''' <summary>
    ''' セル番地（B3 など）を列番号と行番号に分ける
    ''' </summary>
    Public Sub ExcelColRowBunkatu(ByVal strAddress As String, ByRef intCol As Integer, ByRef intRow As Integer)
        intCol = 0
        Dim i As Integer = 0
        Do While i < strAddress.Length AndAlso Char.IsLetter(strAddress(i))
            ' "AB" gives 1 × 26 + 2 = 28.
            intCol = intCol * 26 + Asc(Char.ToUpper(strAddress(i))) - Asc("A") + 1
            i += 1
        Loop
        ' The rest must be a whole row number, so "$B$3" or a bare "B" throws.
        intRow = CInt(strAddress.Substring(i))
    End Sub
End Class
