' Stand-in for the protection key reader (SkProtection), whose key device and files can't be had
' here. It holds no key: no product kind, no licensed units (BukaKou/BukaNen), no protection code,
' so every check that reads it finds nothing permitted. Nothing here fills it.
Namespace SkProtection
    Public Enum PROTECT_KUBUN
        CHIKUSI = 1
        H2F = 2
    End Enum

    Public Class SkProtection_GI
        ''' <summary>Product kind.</summary>
        Public Property ProKubu As Integer
        ''' <summary>Per licensed year, the flags of the permitted units ("1" = permitted).</summary>
        Public Property BukaKou As String()
        ''' <summary>Per licensed year, its year and month (yyyyMM).</summary>
        Public Property BukaNen As String()
        Public Property Protection_Type As Integer
        Public Property Protection_Code As Integer
        Public Property SP_ServerName As String
    End Class
End Namespace
