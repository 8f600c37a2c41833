' Maps a row of the system table S000 onto Row_Base, exposing columns A010 to A014 as string
' properties that read from and write to the attached row. A000 is a plain property copied from
' the typed row at construction and is never written back. PassWord builds its string from A000
' and the cached A013 value.
Imports System.Text

''' <summary>
'''  システムテーブル
''' </summary>
Public Class Row_S000
    Inherits Row_Base

    Public Sub New()

    End Sub

    ''' <summary>
    ''' A000 is copied once, so later changes on either side stay apart. Attaching OriginalDataRow
    ''' makes the column properties read live values.
    ''' </summary>
    Public Sub New(ByVal dr_S000 As DataSet_Sys.S000Row)
        Me.A000 = dr_S000.A000_リンクテーブル名
        Me.OriginalDataRow = dr_S000
    End Sub

    ''' <summary>
    ''' Not row-backed. PassWord requires it to be set, since ToUpper on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Public Property A000 As String

    ''' <summary>
    '''  機能名称
    ''' </summary>
    Private _A010 As String
    Public Property A010 As String
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                ' As in each column property here, a get with a row attached overwrites the cached
                ' field with the current column value.
                _A010 = Me.GetDataRowValue(Of String)("A010")
            End If
            Return _A010
        End Get
        Set(ByVal value As String)
            _A010 = value
            SetDataRowValue("A010", value)
        End Set
    End Property

    ''' <summary>
    '''  サーバパス
    ''' </summary>
    Private _A011 As String
    Public Property A011 As String
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _A011 = Me.GetDataRowValue(Of String)("A011")
            End If
            Return _A011
        End Get
        Set(ByVal value As String)
            _A011 = value
            SetDataRowValue("A011", value)
        End Set
    End Property

    ''' <summary>
    '''  パスワード
    ''' </summary>
    Private _A012 As String
    Public Property A012 As String
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _A012 = Me.GetDataRowValue(Of String)("A012")
            End If
            Return _A012
        End Get
        Set(ByVal value As String)
            _A012 = value
            SetDataRowValue("A012", value)
        End Set
    End Property


    ''' <summary>
    '''  バージョン
    ''' </summary>
    Private _A013 As String
    Public Property A013 As String
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _A013 = Me.GetDataRowValue(Of String)("A013")
            End If
            Return _A013
        End Get
        Set(ByVal value As String)
            _A013 = value
            SetDataRowValue("A013", value)
        End Set
    End Property

    ''' <summary>
    '''  更新日時
    ''' </summary>
    Private _A014 As String
    Public Property A014 As String
        Get
            If Me.OriginalDataRow IsNot Nothing Then
                _A014 = Me.GetDataRowValue(Of String)("A014")
            End If
            Return _A014
        End Get
        Set(ByVal value As String)
            _A014 = value
            SetDataRowValue("A014", value)
        End Set
    End Property

    ''' <summary>
    ''' パスワード用文字列取得
    ''' </summary>
    ReadOnly Property PassWord As String
        Get
            ' ToUpper makes the match case-insensitive, so "\link" and "\LINK" both take this
            ' branch.
            If Me.A000.ToUpper = "\LINK" Then
                Return "<LINK_DB_PASSWORD>"
            End If

            ' Other tables get a prefix, the version text and a suffix. _A013 is read directly,
            ' not through A013, so it holds the value from the last A013 get or set. If neither
            ' has run, it is Nothing and Append adds nothing.
            Dim sb As StringBuilder = New StringBuilder("<DAT_DB_PASSWORD_PREFIX>")
            sb.Append(_A013)
            sb.Append("<DAT_DB_PASSWORD_SUFFIX>")
            Return sb.ToString

        End Get
    End Property

    ''' <summary>
    '''  代価No(レベル0)
    ''' </summary>
    Private _I000 As Nullable(Of Short)
    ''' <summary>
    '''  単価種目No
    ''' </summary>
    Private _I010 As Nullable(Of Short)
    ''' <summary>
    '''  数量計算順No
    ''' </summary>
    Private _I011 As Nullable(Of Short)

End Class
