''' <summary>
''' Holds one shared instance each of two library classes, plus Protect_Type.
''' </summary>
Module Protect
    Public skhasp4 As New FenleTra.Hasp4.SKHasp4.SkHasp4
    Public sksuperpro As New FenleTra.Superpro.SkSuperpro.SkSuperpro

    Public Protect_Type As Short
End Module
