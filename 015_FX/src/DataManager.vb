' Abstract base for data classes that read, select and check records into DataSets and
' dictionaries; derived classes supply those three operations and may override the field setup and
' column helper. It keeps shared protected state for derived classes: system and record
' identifiers, the database location, a creation timestamp, a dictionary object and event and file
' loggers. Two helpers support subclasses: one adds a DataTable column only when absent, the other
' parses an XML file into an XDocument and reports malformed XML with the file name.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Xml
Imports FenleTra.Common.Dictionary
Imports FenleTra.Common.SkLog


Public MustInherit Class DataManager

    ''' <summary>システムID</summary>
	Protected str_SystemID As String
    ''' <summary>データベース配置場所</summary>
    Protected str_DataBasePath As String

    ''' <summary>登録ID</summary>
    Protected int_DataID As Integer

    ''' <summary>データ作成日時</summary>
    Protected dat_DataSakusei As Date

    ''' <summary>積算評価データID</summary>
    Protected int_SekisanID As Integer

    ''' <summary>登録データディクショナリー</summary>
    Protected cls_DicSyori As New FenleTra.Common.Dictionary

    ''' <summary>イベントログ</summary>
	Protected myEventlog As New SkEventLog

    ''' <summary>ファイルログ</summary>
	Protected myFilelog As New SkFileLog

	''' <summary>システムID</summary>
	Public ReadOnly Property SystemID() As String
		Get
			' No setter exists, so only this class or a derived one can assign str_SystemID.
			SystemID = str_SystemID
		End Get
	End Property


    '登録ID
    Overridable Property DataID() As Integer
        Get
            DataID = int_DataID
        End Get
        Set(ByVal value As Integer)
            int_DataID = value
        End Set
    End Property

	'データを取る
	Public MustOverride Function DataSelectRead(ByRef ds As DataSet) As Boolean

    'データを取る
    Public MustOverride Function DataRead(ByRef ds As DataSet, ByRef dic As Dictionary(Of String, Object)) As Boolean

    'データをチェックする
    Public MustOverride Function DataReadCheck(ByRef dic As Dictionary(Of String, Object)) As Boolean

    '読込、書込テーブルのフィールド規定------------------------------------------------------------------------
    Protected Overridable Sub TableFieldCreat()
    End Sub

	'-テーブルのフィールド追加を行うプロシ-ジャ----------------------------------------------------------
	'New----------------------------------------------------------------------------------------------------
	'- 新しいフィールドを追加
	'- フィールド：追加フィールド名
	'- データ型　：追加フィールドのデータ型
	'-------------------------------------------------------------------------------------------------------
	Protected Overridable Sub TableNewColumnAdd(ByRef tbl As DataTable, _
												Byval NewColumnName As String, _
												Byval ColumnDataType As System.Type)
		Try
            ' The name check makes repeated calls harmless; if a column named "Price" already
            ' exists as String, asking for Decimal leaves the String column unchanged.
            If Not tbl.Columns.Contains(NewColumnName) Then
                tbl.Columns.Add(New DataColumn(NewColumnName, ColumnDataType))
            End If

		Catch ex As Exception
			' Rethrows with the original stack trace, so callers see the DataTable's own
			' exception.
			Throw
		End Try

	End Sub

    'XMLデータを読み込みを行う
    Protected Function XDocumentGet(ByVal strFile As String) As System.Xml.Linq.XDocument
        Dim Reader As FileStream = Nothing

        Try
            ' FileMode.Open fails if the file does not exist, and this constructor asks for read
            ' access only.
            Reader = New FileStream(strFile, FileMode.Open, FileAccess.Read)

            Dim xmlReader As New XmlTextReader(Reader)
            ' With no resolver, external DTDs and entities are not fetched while parsing.
            xmlReader.XmlResolver = Nothing

            Dim xml As System.Xml.Linq.XDocument = System.Xml.Linq.XDocument.Load(xmlReader)

            ' The XDocument already holds the parsed tree, so the file handle can be released
            ' before returning.
            Reader.Close()

            Return xml

        Catch ex As XmlException
            If Reader IsNot Nothing Then
                Reader.Close()
            End If

            ' Parse errors are rewrapped with the offending file path; the original XmlException
            ' stays available as the inner exception.
            Throw New ApplicationException("ファイル：" & strFile & "はXMLとして書式が不適切なファイルです。", ex)
        Catch ex As Exception
            If Reader IsNot Nothing Then
                Reader.Close()
            End If

            ' Other failures, such as an unreadable path, propagate unchanged once the stream is
            ' closed.
            Throw
        End Try
    End Function


End Class
