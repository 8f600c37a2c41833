#Region "Imports"
Imports System.Runtime.CompilerServices
Imports FenleTra
#End Region

''' <summary>
''' 経費区分マスターの行クラス
''' </summary>
Public Class Row_KeihikubunMaster
    Inherits Row_Select_Base

    ''' <summary>
    ''' Properties start unset: Kana is Nothing and 更新番号 is 0 until assigned.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "Properties"

    ''' <summary>
    ''' 仮名
    ''' </summary>
    Public Property Kana As String


    ''' <summary>
    '''  更新番号
    ''' </summary>
    Public Property 更新番号 As Integer

#End Region

End Class
