' Defines small argument objects, each bundling a connection string with the key values for one
' table lookup. The abstract 引数_Model holds the connection string, and each derived class adds
' typed properties for the keys that its name lists. Those properties are filled once by the
' constructor. Nothing is validated, so Nothing strings and any integer values are stored exactly
' as given.
Imports FenleTra
Imports System.ComponentModel.DataAnnotations

Namespace Models_DataManeger

    ''' <summary>
    ''' This class cannot be created on its own, so derived constructors set the connection string
    ''' through the public property.
    ''' </summary>
    Public MustInherit Class 引数_Model
        Public Property _strConnectionString As String
    End Class

#Region "T040_明細"
    ''' <summary>
    ''' The two integer arguments go to L000_設計書No and L001_積算No, in that order.
    ''' </summary>
    Public Class 設計書_T040_明細_L000_設計書No_L001_積算No
        Inherits 引数_Model

        Public Property L000_設計書No As Integer
        Public Property L001_積算No As Integer

        Public Sub New(strConnectionString As String, intL000_設計書No As Integer, intL001_積算No As Integer)

            _strConnectionString = strConnectionString
            Me.L000_設計書No = intL000_設計書No
            Me.L001_積算No = intL001_積算No

        End Sub

    End Class
#End Region

#Region "T042_明細情報"
    ''' <summary>
    ''' This class carries five keys in the order its name spells them, and the constructor
    ''' arguments follow that same order.
    ''' </summary>
    Public Class 設計書_T042_明細情報_L000_設計書No_L001_積算No_L002_階層ID_I000_区分_A001_Key
        Inherits 引数_Model

        Public Property L000_設計書No As Integer
        Public Property L001_積算No As Integer
        Public Property L002_階層ID As Integer
        Public Property I000_区分 As Integer
        Public Property A001_Key As String

        Public Sub New(strConnectionString As String, intL000_設計書No As Integer, intL001_積算No As Integer, intL002_階層ID As Integer, intI000_区分 As Integer, strA001_Key As String)

            _strConnectionString = strConnectionString
            Me.L000_設計書No = intL000_設計書No
            Me.L001_積算No = intL001_積算No
            Me.L002_階層ID = intL002_階層ID
            Me.I000_区分 = intI000_区分
            Me.A001_Key = strA001_Key

        End Sub

    End Class
#End Region
End Namespace

Namespace Models_DataManeger

#Region "T400_名称"
    ''' <summary>
    ''' The constructor's string argument becomes A000_名称 unchanged.
    ''' </summary>
    Public Class その他_T400_名称_A000_名称
        Inherits 引数_Model

        Public Property A000_名称 As String

        Public Sub New(strConnectionString As String, strA000 As String)

            _strConnectionString = strConnectionString
            Me.A000_名称 = strA000

        End Sub

    End Class
#End Region

#Region "T430_計算式関数"

    Public Class その他_T430_計算式関数_A000_名称
        Inherits 引数_Model

        Public Property A000_名称 As String

        Public Sub New(strConnectionString As String, strA000 As String)

            _strConnectionString = strConnectionString
            Me.A000_名称 = strA000

        End Sub

    End Class

    ''' <summary>
    ''' The constructor's integers map in order to L000_No, I000_Type and I010, and its string goes
    ''' to A010_関数.
    ''' </summary>
    Public Class その他_T430_計算式関数_L000_No_I000_Type_A010_関数_I010
        Inherits 引数_Model

        Public Property L000_No As Integer
        Public Property I000_Type As Integer
        Public Property A010_関数 As String
        Public Property I010 As Integer

        Public Sub New(strConnectionString As String, intL000 As Integer, intI000 As Integer, strA010 As String, intI010 As Integer)

            _strConnectionString = strConnectionString
            Me.L000_No = intL000
            Me.I000_Type = intI000
            Me.A010_関数 = strA010
            Me.I010 = intI010

        End Sub
    End Class

#End Region

End Namespace
