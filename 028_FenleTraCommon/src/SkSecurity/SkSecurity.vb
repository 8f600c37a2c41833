Imports System.Security.Cryptography
Imports System.Text

Namespace SkSecurity
''' <summary>
''' Rijndael over UTF-8 text; the cipher text is written as its byte values joined by a delimiter
''' ("85_46_..."). SecurityKey0 and SecurityIV0 are the keys of the start-permission file. They
''' are not part of this source and stay empty, so encrypting or decrypting with them fails.
''' </summary>
Public Class SkSecurity
    Public Shared ReadOnly SecurityKey0 As Byte() = {}
    Public Shared ReadOnly SecurityIV0 As Byte() = {}

    ''' <summary>
    ''' 暗号化　失敗した時は False を返し、結果は空のまま
    ''' </summary>
    Public Function Angoka(ByVal strPlain As String, ByRef strEncrypted As String, ByRef bytEncrypted As Byte(), ByVal key As Byte(), ByVal iv As Byte()) As Boolean
        Try
            Dim data As Byte() = Encoding.UTF8.GetBytes(strPlain)
            Using rijndael As New RijndaelManaged With {.Key = key, .IV = iv}
                bytEncrypted = rijndael.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)
            End Using
            strEncrypted = String.Join("_", bytEncrypted)
            Return True
        Catch ex As CryptographicException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 復号化　キーが違う、又は暗号文が不正な時は例外になる
    ''' </summary>
    Public Sub Fukugo(ByRef strPlain As String, ByVal strEncrypted As String, ByVal strDelimiter As String, ByVal key As Byte(), ByVal iv As Byte())
        Dim data As Byte() = Split(strEncrypted.Trim, strDelimiter).Select(Function(s) CByte(s)).ToArray()
        Using rijndael As New RijndaelManaged With {.Key = key, .IV = iv}
            strPlain = Encoding.UTF8.GetString(rijndael.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Sub
End Class
End Namespace
