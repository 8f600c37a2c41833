' Converts calculation-setting headers to and from XML strings and looks up one setting value by
' item ID. A lookup goes from the dictionary overload of Get設定値, which fills in missing keys, to
' the string overload. That overload parses the XML through Get計算設定List and Keisansetei_Read_Main,
' then hands the detail rows to the private overload that searches them. Keisansetei_Hozon_Main
' does the reverse step, turning a header into XML text. The constructor pulls the logs and shared
' variables from Application.Current.Properties.
Imports System.Windows
Imports System.Windows.Markup
Imports FenleTra
Imports DalvoNor.Model

Public Class PropertyData_LoadAndSave
    Private myEventlog As FenleTra.Common.SkLog.SKEventLog
    Private myFilelog As FenleTra.Common.SkLog.SKFileLog
    Dim Global_Variable As Global_Variable


    ''' <summary>
    ''' TryCast leaves each field Nothing when the application property is missing or has another
    ''' type; the shown methods never read these fields.
    ''' </summary>
    Sub New()
        myEventlog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
        Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

    End Sub

    ''' <summary>
    ''' Any failure, including malformed XML or a Nothing string, is swallowed and reported as
    ''' False; the ByRef header is only replaced when deserialization succeeds.
    ''' </summary>
    Public Function Keisansetei_Read_Main(ByVal strPrm As String, ByRef recRow_KeisanSettei_Header1 As Row_KeisanSettei_Header) As Boolean
        Try

            Dim xmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(Row_KeisanSettei_Header))
            Dim sr As New System.IO.StringReader(strPrm)

            recRow_KeisanSettei_Header1 = CType(xmlSerializer.Deserialize(sr), Row_KeisanSettei_Header)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Missing keys are added as empty strings first, so the indexing below cannot raise
    ''' KeyNotFoundException.
    ''' </summary>
    Public Function Get設定値(ByRef gdicPrm As Dictionary(Of String, Object)) As Boolean
        Try
            If Not gdicPrm.ContainsKey("設定項目ID") Then gdicPrm.Add("設定項目ID", "")
            If Not gdicPrm.ContainsKey("Data") Then gdicPrm.Add("Data", "")
            If Not gdicPrm.ContainsKey("結果") Then gdicPrm.Add("結果", "")
            If Not gdicPrm.ContainsKey("ErrorMessage") Then gdicPrm.Add("ErrorMessage", "")

            ' 結果 and ErrorMessage are passed to ByRef parameters, so VB copies the returned values
            ' back into those dictionary entries after the call; 設定項目ID and Data are ByVal and
            ' stay unchanged.
            Return Get設定値(gdicPrm("設定項目ID"), gdicPrm("Data"), gdicPrm("結果"), gdicPrm("ErrorMessage"))
        Catch ex As Exception
            gdicPrm("ErrorMessage") = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 設定値取得
    ''' </summary>
    ''' <param name="str設定項目ID"></param>
    ''' <returns></returns>
    Public Function Get設定値(ByVal str設定項目ID As String, ByVal 計算設定データ As String, ByRef decResult As String, ByRef strErrorMessage As String) As Boolean
        Try
            ' Empty or Nothing data is rejected before any XML parsing, with the result cleared.
            If String.IsNullOrEmpty(計算設定データ) Then
                strErrorMessage =
                String.Format("計算設定データが存在しません。")
                decResult = ""
                Return False
            End If
            ' A parse failure throws here and is caught below, so the exception message becomes
            ' the error text.
            Dim lst計算設定明細 As List(Of Row_KeisanSettei_Meisai) = Get計算設定List(計算設定データ)
            Return Get設定値(str設定項目ID, lst計算設定明細, decResult, strErrorMessage)
        Catch ex As Exception
            decResult = 0
            strErrorMessage = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 計算設定List取得
    ''' </summary>
    ''' <returns></returns>
    Private Function Get計算設定List(ByVal 計算設定データ As String) As List(Of Row_KeisanSettei_Meisai)

        Try
            Dim sys As New PropertyData_LoadAndSave
            Dim prmList As New Dictionary(Of String, Object)

            Dim rec計算設定 As New Row_KeisanSettei_Header
            ' If the XML cannot be read, an exception is raised so the caller sees a read error.
            If Not sys.Keisansetei_Read_Main(計算設定データ, rec計算設定) Then
                Throw New System.InvalidOperationException("計算設定データを読み込めませんでした。")
            End If

            ' The detail list may be Nothing or empty; the private Get設定値 reports both as missing
            ' data.
            Return rec計算設定.Row_KeisanSettei_Meisai1
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 設定値取得
    ''' </summary>
    ''' <param name="str設定項目ID"></param>
    ''' <param name="lst計算設定明細"></param>
    ''' <returns></returns>
    Private Function Get設定値(ByVal str設定項目ID As String, ByVal lst計算設定明細 As List(Of Row_KeisanSettei_Meisai), ByRef strResult As String, ByRef strErrorMessage As String) As Boolean
        Dim work_str設定項目ID = str設定項目ID
        If lst計算設定明細 Is Nothing OrElse lst計算設定明細.Count = 0 Then
            strErrorMessage =
            String.Format("計算設定データが存在しません。")
            Return False
        End If

        ' When several rows share the same 名称_ID, the first in list order wins; for rows with IDs
        ' A, B, A the value of the first A is returned.
        Dim pDrList = lst計算設定明細.Where(
        Function(dr) dr.名称_ID = work_str設定項目ID).ToArray

        Dim pDr = pDrList.FirstOrDefault

        ' On every failure path of this overload strResult is left untouched, so the caller keeps
        ' whatever value it passed in.
        If pDr Is Nothing Then
            strErrorMessage =
            String.Format("設定項目ID：『{0}』は計算設定データに存在しません。",
                              work_str設定項目ID)
            Return False
        End If
        strResult =
        pDrList.FirstOrDefault.設定値

        Return True
    End Function

    Public Overridable Function GetPropertyValue(ByVal 設計書ID_L000 As Integer, ByVal 積算ID_L001 As Integer, ByVal 階層ID_L002 As Integer, ByVal PropertyName As String, ByRef PropertyValue As Object, ByVal 優先度 As String) As Boolean

    End Function

    ''' <summary>
    ''' Exceptions from serialization propagate to the caller, unlike the read method, which turns
    ''' them into False.
    ''' </summary>
    Public Function Keisansetei_Hozon_Main(ByRef strPrm As String, ByVal recRow_KeisanSettei_Header1 As Row_KeisanSettei_Header) As Boolean
        Dim xmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(Row_KeisanSettei_Header))

        Dim sw As New System.IO.StringWriter

        xmlSerializer.Serialize(sw, recRow_KeisanSettei_Header1)
        strPrm = sw.ToString

        Return True
    End Function

End Class
