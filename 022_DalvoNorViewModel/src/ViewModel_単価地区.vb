''' <summary>
''' Get地区名 returns "" for blank input. Otherwise it drops the text up to and including the first
''' space and removes 神奈川県, e.g. "01 神奈川県A" gives "A"; exceptions are rethrown.
''' </summary>
Public Class ViewModel_単価地区

    Public Sub New()
    End Sub

    Public Function Get地区名(ByVal arg地区名 As String) As String

        Try
            If String.IsNullOrWhiteSpace(arg地区名) Then
                Return ""
            End If

            Dim iPosi As Integer = arg地区名.IndexOf(" ")
            If iPosi < 0 Then
                iPosi = 0
            Else
                iPosi = iPosi + 1 'その空白の次の文字から取得すること。
            End If

            arg地区名 = arg地区名.Substring(iPosi)

            Return arg地区名.Replace("神奈川県", "")

        Catch ex As Exception
            Throw

        End Try

    End Function

End Class
