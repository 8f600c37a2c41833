''' <summary>
''' Holds the descriptive data for one unit-price table: its type number, display name, file and
''' table names, values split from the table name, flags and area name. It has no logic. The column
''' constants give string names for only seven of the properties, each matching its property name.
''' </summary>
Public Class Row_TankaName
    Public Const columnTankaSyuruiNo As String = "TankaSyuruiNo"
    Public Const columnTankaName As String = "TankaName"
    Public Const columnFileName As String = "FileName"
    Public Const columnTableName As String = "TableName"
    Public Const columnHikoukaiFlg As String = "HikoukaiFlg"
    Public Const columnCompre As String = "Compre"
    Public Const columnChikuName As String = "ChikuName"
    
    Public Property TankaSyuruiNo As Int32 'それぞれの単価表の種類を一意に示す
    Public Property TankaName As String 'それぞれの単価表の名称
    Public Property FileName As String 'それぞれの単価表のファイル名
    Public Property TableName As String 'それぞれの単価表のテーブル名
    Public Property TableName_年月 As Int32
    Public Property TableName_単価区分_県_地区コード As Int32
    Public Property TableName_地区コード As String
    Public Property TableName_単価区分_コード As String
    Public Property TableName_単価区分_文字 As String

    Public Property プロテクト As String 'プロテクト単価フラグ
    Public Property TankaKijyunTable As String '単価基準算表
    Public Property HikoukaiFlg As Int32 '非公開フラグ

    Public Property Compre As Boolean
    Public Property ChikuName As String '地区名

    ''' <summary>
    ''' Defaults to False, so a new instance has no 権限 until a caller sets it.
    ''' </summary>
    Public Property 権限 As Boolean = False
End Class
