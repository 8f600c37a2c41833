' Decides from a numeric code and an optional version name whether the program runs in EH mode.
' The class keeps no state, so one instance can serve any number of calls.
Namespace DalvoNor_Classes
Public Class プログラムモード判定

    ''' <summary>
    ''' EHかの判定　プログラムモード
    ''' </summary>
    Public Function EH判定(strProkubun As String, Optional strバージョン名 As String = "") As Boolean
        Try
            Dim intProKb As Integer = -1
            ' Text that IsNumeric rejects returns False here, so CInt never sees it.
            If IsNumeric(strProkubun) = False Then
                Return False
            End If
            ' CInt rounds decimal text, so "8.6" becomes 9 and yields True. Text too large for
            ' Integer throws OverflowException, which the Catch rethrows.
            intProKb = CInt(strProkubun)
            If strバージョン名.Trim = "ピラミッドⅢ" AndAlso intProKb = 18 Then
                Return True
            End If
            If strバージョン名.Trim = "ピラミッドⅡ" AndAlso intProKb = 15 Then
                Return True
            End If

            ' Codes 3, 9, 15 and 18 return True whatever the version name. For example, "9" gives
            ' True and "4" gives False.
            Select Case intProKb
                Case 3, 9, 15, 18   '電力,水力・発変電のときは拡張設定画面 2019.08.07
                    Return True
                Case Else
                    Return False
            End Select

        Catch ex As Exception
            Throw ex
        End Try

    End Function

#Region "Publicプロパティー定義"

#End Region

#Region "Privateプロパティー定義"

#End Region
End Class
End Namespace
