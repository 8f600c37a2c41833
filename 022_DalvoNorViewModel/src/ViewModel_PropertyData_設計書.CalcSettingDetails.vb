' Filters semicolon-separated setting strings by entry prefix, and looks up a calculation-setting
' detail row by ID. The Get…Data wrappers pass a fixed prefix to Get集計形式Data, which returns the
' matching entries without outer separators. The DataClear routines instead rewrite their ByRef
' argument in place into a form wrapped in separators, such as ";a;b;".
Option Explicit On
Option Strict On

Imports DalvoNor.Model
Imports FenleTra.Model

Partial Public Class ViewModel_PropertyData_設計書
    Inherits ViewModel_PropertyData_Base

    ''集計種類　明細ユーザー集計
    ''集計種類　ユーザー集計
    ''集計種類　部材集計
    ''集計種類　部材（経費対象外）

    ''' <summary>
    ''' 計算設定明細を取得する
    ''' </summary>
    Protected Function Get計算設定明細(str端数処理設定項目ID As String,
                               lst計算設定明細 As List(Of Row_KeisanSettei_Meisai)) As Row_KeisanSettei_Meisai
        If lst計算設定明細 Is Nothing OrElse lst計算設定明細.Count = 0 Then Return Nothing

        ' Returns the first row whose 名称_ID equals the given ID; later duplicates are ignored, and
        ' no match gives Nothing.
        Dim rows = (From r As Row_KeisanSettei_Meisai In lst計算設定明細 Where r.名称_ID = str端数処理設定項目ID).ToArray()
        If rows.FirstOrDefault Is Nothing Then
            Return Nothing
        Else
            Return rows.FirstOrDefault
        End If
    End Function
    ''' <summary>
    ''' Drops empty entries and every entry starting with ｴﾘｱｽ関数. For example "ｴﾘｱｽ関数A;X;;Y" becomes
    ''' ";X;Y;", and a string holding only alias entries becomes ";". Blank input is left untouched.
    ''' </summary>
    Private Sub エイリアス関数DataClear(ByRef strエイリアス関数Data As String)
        If String.IsNullOrWhiteSpace(strエイリアス関数Data) = False Then
            Dim strArr = strエイリアス関数Data.Split(";"c)
            'DataClear前にエイリアス関数を設定しておく
            Dim strListAll = From s As String In strArr Where Not String.IsNullOrEmpty(s) AndAlso Not s.StartsWith("ｴﾘｱｽ関数")
            strエイリアス関数Data = String.Join(";", strListAll)
            If strエイリアス関数Data Is Nothing Then
                strエイリアス関数Data = ""
            ElseIf strエイリアス関数Data.EndsWith(";") = False Then
                strエイリアス関数Data = strエイリアス関数Data & ";"
            End If
            If strエイリアス関数Data.Contains(";;") Then
                strエイリアス関数Data = strエイリアス関数Data.Replace(";;", ";")
            End If
            ' This leading separator and the trailing one added above give every non-blank input
            ' the form ;entry;...;, even when nothing remains.
            If strエイリアス関数Data.StartsWith(";") = False Then
                strエイリアス関数Data = ";" & strエイリアス関数Data
            End If
        End If

    End Sub
    Private Sub 明細ユーザー集計端数処理設定DataClear(ByRef str明細ユーザー集計Data As String)
        集計端数処理設定DataClear(str明細ユーザー集計Data, SYUKEI_SYURUI_明細ユーザー集計)
    End Sub
    ''' <summary>
    ''' Keeps only the entries carrying the prefix chosen for the aggregation kind and rewrites the
    ''' ByRef string. For example, "110-1;40-2;110-3" for 明細ユーザー集計 becomes ";110-1;110-3;". An
    ''' unknown kind or a blank string leaves the value unchanged.
    ''' </summary>
    Private Sub 集計端数処理設定DataClear(ByRef str明細ユーザー集計Data As String, 集計種類 As String)
        Dim strSyukeiBangoMoji As String = ""
        If String.IsNullOrWhiteSpace(str明細ユーザー集計Data) = False Then
            'DataClear前にに設定しておく
            Select Case 集計種類
                Case SYUKEI_SYURUI_明細ユーザー集計
                    strSyukeiBangoMoji = "110-"
                Case SYUKEI_SYURUI_ユーザー集計
                    strSyukeiBangoMoji = "40-"
                Case SYUKEI_SYURUI_部材集計
                    strSyukeiBangoMoji = "30-"
                Case SYUKEI_SYURUI_経費対象外集計
                    strSyukeiBangoMoji = "60-"
                Case Else
                    Exit Sub
            End Select
            Dim strArr = str明細ユーザー集計Data.Split(";"c)

            ' Empty entries never start with a prefix, so the joined result has no ";;". With no
            ' matches it is empty and ends up as ";".
            Dim strListAll = From s As String In strArr Where s.StartsWith(strSyukeiBangoMoji)
            str明細ユーザー集計Data = String.Join(";", strListAll)
            If str明細ユーザー集計Data Is Nothing Then
                str明細ユーザー集計Data = ""
            ElseIf str明細ユーザー集計Data.EndsWith(";") = False Then
                str明細ユーザー集計Data = str明細ユーザー集計Data & ";"
            End If
            If str明細ユーザー集計Data.Contains(";;") Then
                str明細ユーザー集計Data = str明細ユーザー集計Data.Replace(";;", ";")
            End If
            If str明細ユーザー集計Data.StartsWith(";") = False Then
                str明細ユーザー集計Data = ";" & str明細ユーザー集計Data
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each wrapper extracts one kind's entries by a fixed prefix, the same prefixes that
    ''' 集計端数処理設定DataClear chooses per kind.
    ''' </summary>
    Private Function Getユーザー集計端数処理設定Data(str集計Data As String) As String
        Return Get集計形式Data(str集計Data, "40-")
    End Function
    Private Function Get経費対象外集計端数処理設定Data(str集計Data As String) As String
        Return Get集計形式Data(str集計Data, "60-")
    End Function
    Private Function Getエイリアス関数Data(strエイリアス関数Data As String) As String
        Return Get集計形式Data(strエイリアス関数Data, "ｴﾘｱｽ関数")
    End Function

    Private Function Get部材集計端数処理設定Data(str集計Data As String) As String
        Return Get集計形式Data(str集計Data, "30-")
    End Function

    Private Function Get明細ユーザー集計端数処理設定Data(str明細ユーザー集計Data As String) As String
        Return Get集計形式Data(str明細ユーザー集計Data, "110-")
    End Function

    ''' <summary>
    ''' Splits on ";" and returns the entries starting with strKeyValue, joined without a leading or
    ''' trailing separator. For example, "40-1;30-2;40-3" with "40-" gives "40-1;40-3". Blank input
    ''' or no match gives "".
    ''' </summary>
    Private Function Get集計形式Data(strData As String, strKeyValue As String) As String
        If String.IsNullOrWhiteSpace(strData) Then
            Return ""
        Else
            Dim strListAll = (From s As String In strData.Split(";"c) Where s.StartsWith(strKeyValue)).ToArray

            If strListAll.Length = 0 Then
                Return ""
            Else
                Return String.Join(";", strListAll)
            End If
        End If
    End Function
#Region "Syousai"
    Public Overloads Function UpdatePropertyData(RowT030 As DataSet_Sekkeisyo.T030Row,
            RowT031 As DataSet_Sekkeisyo.T031Row,
            dicProperty As Dictionary(Of String, Object)) As Boolean


    End Function

#End Region 'Syousai

End Class
