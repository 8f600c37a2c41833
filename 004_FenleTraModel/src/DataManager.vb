Imports System.IO
Imports System.Xml

''' <summary>
''' Saves a DataTable as DiffGram XML and loads it back, using either a file or a MemoryStream;
''' every method rethrows any error as an ApplicationException that carries only the original
''' message.
''' </summary>
Public Class DataManager

#Region " DataTable > Xml "

  '-- Xml形式でのデータテーブルの保存
  Public Function DataTable_WriteXml_XmlFile(ByVal DataTable As DataTable, ByVal strFileName As String) As Boolean
    Try
      '-- 出力先のパスが指定されていない場合
      If strFileName Is Nothing Then strFileName = Path.GetTempPath & "\DataTable.xml"

      '-- 出力先ファイルを準備
      Dim objFileStream As New System.IO.FileStream(strFileName, System.IO.FileMode.Create)
      ' The inner Finally closes the file even when WriteXml throws, so the handle is released
      ' before the outer Catch wraps the error.
      Try
        '-- データテーブルからXml形式でデータを出力
        DataTable.WriteXml(objFileStream, XmlWriteMode.DiffGram)
      Finally
        '-- 後片付け
        objFileStream.Close()
        objFileStream = Nothing
      End Try

      ' Never returns False; any failure is rethrown as ApplicationException.
      Return True
    Catch ex As Exception
      Throw New ApplicationException(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' The DiffGram is written from the stream's current position, and the stream stays open for the
  ''' caller to read back or dispose.
  ''' </summary>
  Public Function DataTable_WriteXml_MemoryStream(ByVal DataTable As DataTable, ByRef xmlStream As MemoryStream) As Boolean
    Try
      '-- データテーブルからXml形式でデータを出力
      DataTable.WriteXml(xmlStream, XmlWriteMode.DiffGram)

      Return True
    Catch ex As Exception
      Throw New ApplicationException(ex.Message)
    End Try
  End Function

  '-- Xmlファイルからデータテーブルへの読み込み
  Public Function DataTable_ReadXml_XmlFile(ByRef DataTable As DataTable, ByVal strFileName As String) As Boolean
    ' Clear removes the rows but keeps the columns, so the DiffGram is loaded into the table's
    ' existing schema.
    Try
      '-- 参照するパスが指定されていない場合
      If strFileName Is Nothing Then strFileName = Path.GetTempPath & "\DataTable.xml"

      '-- データテーブルを空にする
      DataTable.Clear()
      '-- Xml形式のデータをテーブルに読み込み
      DataTable.ReadXml(strFileName)

      Return True
    Catch ex As Exception
      Throw New ApplicationException(ex.Message)
    End Try
  End Function

  '-- MemoryStream からデータテーブルへの読み込み
  Public Function DataTable_ReadXml_MemoryStream(ByRef DataTable As DataTable, ByVal xmlStream As MemoryStream) As Boolean
    Try

      ' WriteXml leaves the position at the end; without rewinding, ReadXml finds nothing.
      xmlStream.Position = 0

      Dim objStreamReader As New XmlTextReader(xmlStream)
      ' Any DTD in the stream makes the reader throw instead of processing it.
      objStreamReader.DtdProcessing = DtdProcessing.Prohibit

      '-- データテーブルを空にする
      DataTable.Clear()
      '-- Xml形式のデータをテーブルに読み込み
      DataTable.ReadXml(objStreamReader)

      Return True
    Catch ex As Exception
      Throw New ApplicationException(ex.Message)
    End Try
  End Function

#End Region

End Class
