''' <summary>
''' Plain value holder with no behavior: String fields, two Date fields, an Integer ポイント and a
''' separate group of pdf-prefixed strings. Being a Structure, it is copied whenever it is assigned
''' or passed ByVal.
''' </summary>
Public Structure KensakuTaisyoMeisai_Model_Structure

    Public Property 階層名 As String
    Public Property 名称 As String
    Public Property 単位 As String
    Public Property L001 As String
    Public Property L002 As String
    Public Property D000 As Date
    Public Property D001 As Date
    Public Property A006 As String
    Public Property A007 As String
    Public Property A008 As String
    Public Property A010 As String
    Public Property M900 As String
    Public Property DicItiran As String
    Public Property ポイント As Integer


    Public Property pdf名称 As String
    Public Property pdf規格 As String
    Public Property pdf単位 As String
    Public Property pdf条件 As String
    Public Property pdf明細一覧 As String

End Structure
