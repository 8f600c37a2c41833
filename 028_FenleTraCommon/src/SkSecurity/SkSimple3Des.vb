Imports System.Security.Cryptography
Imports System.Text

Namespace SkSecurity
''' <summary>
''' TripleDES over Unicode text with Base-64 cipher text. The key and IV are truncated SHA-1
''' hashes of the caller's key string and of "".
''' </summary>
Public Class SkSimple3Des
    Private ReadOnly _tripleDes As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)
        _tripleDes.Key = TruncateHash(key, _tripleDes.KeySize \ 8)
        _tripleDes.IV = TruncateHash("", _tripleDes.BlockSize \ 8)
    End Sub

    Private Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim hash As Byte() = SHA1.Create().ComputeHash(Encoding.Unicode.GetBytes(key))
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Public Function EncryptData(ByVal plaintext As String) As String
        Dim data As Byte() = Encoding.Unicode.GetBytes(plaintext)
        Return System.Convert.ToBase64String(_tripleDes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    ''' <summary>
    ''' 暗号文が不正、又はキーが違う時は例外になる
    ''' </summary>
    Public Function DecryptData(ByVal encryptedtext As String) As String
        Dim data As Byte() = System.Convert.FromBase64String(encryptedtext)
        Return Encoding.Unicode.GetString(_tripleDes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function
End Class
End Namespace
