' Row type deriving from Row_Select_Base with only a parameterless constructor and no members of
' its own.
#Region "Imports"
Imports System.Runtime.CompilerServices
Imports FenleTra
#End Region

Public Class Row_Innsatu
    Inherits Row_Select_Base

    Public Sub New()
    End Sub

#Region "Properties"
#End Region
End Class
