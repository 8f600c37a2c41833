' Builds a lookup from a fixed text table that pairs a category letter and a work-type label with
' a six-digit code. The table is written as CRLF-separated rows, each with three fields divided by
' "[,]". It is then split back apart row by row to fill the dictionary.
Imports FenleTra.Common
Imports FenleTra.Model

Namespace Data_その他
Public Class Data_工種別歩掛年月
    ''' <summary>
    ''' 工事(共通仮設は土木一式)で指定する名称(前)_名称(後)_単位のはず
    ''' </summary>
    Public Function 工種番号指定_標準() As Dictionary(Of String, String)
        Try
            ' Every row ends with vbCrLf, so the split below leaves a trailing empty item, which
            ' the blank check skips.
            Dim str列項目 As String = ""
            str列項目 += "B[,]公共土木[,]010000" & vbCrLf
            str列項目 += "B[,]公園緑地[,]100000" & vbCrLf
            str列項目 += "B[,]下水道[,]060000" & vbCrLf
            str列項目 += "B[,]上水道[,]080000" & vbCrLf
            str列項目 += "B[,]農林[,]030000" & vbCrLf
            str列項目 += "B[,]港湾[,]090000" & vbCrLf
            str列項目 += "B[,]漁港漁場[,]090000" & vbCrLf
            str列項目 += "B[,]NEXCO[,]010000" & vbCrLf
            str列項目 += "B[,]業務委託[,]010000" & vbCrLf
            str列項目 += "B[,]災害復旧[,]130000" & vbCrLf
            str列項目 += "B[,]公共建築[,]120000" & vbCrLf
            str列項目 += "B[,]公共土木,【R2年度暫定版】[,]020000" & vbCrLf
            str列項目 += "B[,]公共土木,土木工事標準単価[,]110000" & vbCrLf
            str列項目 += "B[,]公共土木,市場単価[,]110000" & vbCrLf
            str列項目 += "B[,]下水道,下水道推進[,]070000" & vbCrLf
            str列項目 += "B[,]下水道,下水道特殊[,]070000" & vbCrLf
            str列項目 += "B[,]農林,農業農村整備【積算ﾏﾆｭｱﾙ】[,]050000" & vbCrLf
            str列項目 += "B[,]農林,治山林道[,]040000" & vbCrLf
            Dim dicList As New Dictionary(Of String, String)
            For Each str行 As String In Split(str列項目, vbCrLf)
                ' Only the first and third fields are narrowed and uppercased; the label keeps its
                ' width, so "B[,]下水道[,]060000" gives key "B_下水道" and value "060000". A repeated
                ' key makes Add throw, and the Catch rethrows it.
                If Not String.IsNullOrWhiteSpace(str行) AndAlso Split(str行, "[,]").Count = 3 Then
                    dicList.Add(StrConv(StrConv(Split(str行, "[,]")(0).Trim, VbStrConv.Narrow), VbStrConv.Uppercase) & "_" & Split(str行, "[,]")(1).Trim, StrConv(StrConv(Split(str行, "[,]")(2).Trim, VbStrConv.Narrow), VbStrConv.Uppercase))
                End If
            Next
            Return dicList
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
End Namespace
