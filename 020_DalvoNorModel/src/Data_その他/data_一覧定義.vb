' Returns list-definition blocks for an orderer, keyed by the definition name parsed from each
' block. Only "枚方市" has a block, so any other value yields an empty dictionary and passes an empty
' raw string back through the ByRef argument.
Imports FenleTra.Common
Imports FenleTra.Model

Namespace Data_その他
Public Class data_一覧定義
    ''' <summary>
    ''' 一覧定義_標準.txtの中の一覧定義名(混合側設)
    ''' </summary>
    ''' <param name="str条件_発注者">東大阪市 or 枚方市</param>
    Public Function 一覧定義(str条件_発注者 As String, ByRef str一覧定義_全 As String) As Dictionary(Of String, String)
        Dim dic一覧定義名 As New Dictionary(Of String, String)
        str一覧定義_全 = ""


        Select Case str条件_発注者
#Region "0.枚方市"
            Case "枚方市"
                str一覧定義_全 += "一覧定義表題 = 一覧定義名 = コンクリート用砕石各種;分類１=コンクリート;分類２=コンクリート用骨材;分類３=コンクリート用砕石;備考=;備考_社内=;検索方法="
                str一覧定義_全 += vbCrLf & "一覧定義詳細 = 区分 =;階層=;キーワード=コンクリート用砕石;除外キーワード=吹付;単位=m3;除外単位=;除外コード=;備考="
                str一覧定義_全 += vbCrLf & "一覧定義履歴 = 改訂年度 =;改訂区分=;改定内容_社内=;改定内容_社外=;担当者=;資料名=;資料頁=;備考=;備考_社内="
                ' Each block is three CRLF-separated lines closed by "[定義]", which is the marker
                ' the loop below splits on.
                str一覧定義_全 += "[定義]"
#End Region
        End Select
        If Not String.IsNullOrWhiteSpace(str一覧定義_全) Then
            Dim sk_str = New ObraNex.DalviLin
            For Each str行 As String In Split(str一覧定義_全, "[定義]")
                If Not String.IsNullOrWhiteSpace(str行) Then
                    Dim str一覧定義名 As String = ""
                    ' A block with any other line count gets no name and is skipped.
                    If Split(str行, vbCrLf).Count = 3 Then
                        Dim str名称 As String = Split(str行, vbCrLf)(0)
                        ' Drops the leading label up to the first "=", leaving e.g. " 一覧定義名 =
                        ' コンクリート用砕石各種;…", which goes to PrmGet with the key 一覧定義名 and is trimmed
                        ' to give the name.
                        If str名称.IndexOf("=") > 0 Then
                            str名称 = str名称.Substring(str名称.IndexOf("=") + 1)
                        End If
                        str一覧定義名 = sk_str.PrmGet(str名称, "一覧定義名").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(str一覧定義名) Then
                        ' A duplicate name discards every entry so far and returns an empty
                        ' dictionary rather than a partial one.
                        If dic一覧定義名.ContainsKey("一覧定義_" & str一覧定義名) Then
                            Return New Dictionary(Of String, String)
                        End If
                        dic一覧定義名.Add("一覧定義_" & str一覧定義名, str行)
                    End If
                End If
            Next
        End If
        Return dic一覧定義名
    End Function
End Class
End Namespace
