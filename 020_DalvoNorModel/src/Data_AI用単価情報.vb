' Holds one unit-price record with a code, a validity date range, a name, a spec and a unit, for
' writing as a CSV line. SetData fills it from a DataRow, and GenerateRecord then emits the fields
' in their Order attribute sequence.
Imports FenleTra.Common

''' <summary>
''' ＡＩ用単価情報
''' </summary>
Public Class Data_AI用単価情報
  Inherits FenleTra.Common.SkCsvData

  ''' <summary>コード</summary>
  <Order(0)>
  Public Property コード As String
  ''' <summary>開始日</summary>
  <Order(1)>
  Public Property 開始日 As Date
  ''' <summary>終了日</summary>
  <Order(2)>
  Public Property 終了日 As Date
  ''' <summary>名称</summary>
  <Order(3)>
  Public Property 名称 As String
  ''' <summary>規格</summary>
  <Order(4)>
  Public Property 規格 As String
  ''' <summary>単位</summary>
  <Order(5)>
  Public Property 単位 As String

  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  Public Sub New()
    コード = ""
    名称 = ""
    規格 = ""
    単位 = ""
  End Sub

  ''' <summary>
  ''' ﾌﾟﾛﾊﾟﾃｨ値をCSVﾚｺｰﾄﾞとして返す
  ''' </summary>
  Public Overrides Function GenerateRecord() As String
    ' Fields are joined in the order code, start date, end date, name, spec, unit, with dates
    ' written as yyyy/MM/dd.
    Dim sb As New System.Text.StringBuilder

    sb.Append(コード).Append(",")
    If IsNothing(開始日) = False Then
      sb.Append(開始日.ToString("yyyy/MM/dd")).Append(",")
    End If
    If IsNothing(終了日) = False Then
      sb.Append(終了日.ToString("yyyy/MM/dd")).Append(",")
    End If
    ' Only name and spec pass through EscapeValue; code and unit are written as they are.
    sb.Append(EscapeValue(名称)).Append(",")
    sb.Append(EscapeValue(規格)).Append(",")
    sb.Append(単位)

    Return sb.ToString
  End Function


  ''' <summary>
  ''' Ｄａｔａ設定
  ''' </summary>
  ''' <param name="dataRow">Data_AI用単価情報レコード</param>
  Public Sub SetData(dataRow As System.Data.DataRow)
    ' A missing row leaves the constructor's empty-string defaults in place.
    If IsNothing(dataRow) Then
      Return
    End If

    Me.コード = dataRow.Item("コード")
    Me.開始日 = dataRow.Item("開始日")
    Me.終了日 = dataRow.Item("終了日")
    Me.単位 = dataRow.Item("単位")

    Dim sSM As New FenleTra.Common.ObraNex.DalviLin
    Dim tmp As String
    tmp = sSM.PrmGet(CStr(dataRow.Item("M900")), "名称_規格")
    ' Split here treats "[:]" as a literal delimiter, not a pattern. For example, "A[:]B" gives
    ' name A and spec B.
    Dim vs As String() = Split(tmp, "[:]")
    Me.名称 = vs(0)
    ' With no delimiter, spec keeps its prior value, and any third piece is ignored.
    If vs.Count > 1 Then
      Me.規格 = vs(1)
    End If
  End Sub


End Class
