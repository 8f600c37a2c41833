Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml

Namespace SkSecurity
''' <summary>
''' An encrypted XML document is one EncryptedData element whose text is the Base-64 of the whole
''' plain document, encrypted by Rijndael. The key and IV come from the caller's strings (SHA-256
''' and MD5 of their UTF-8 bytes), so any length of string can be passed.
''' </summary>
Public Class SkSecurityXML

    ''' <summary>
    ''' 復号化　暗号化されていない文書では例外になる
    ''' </summary>
    Public Sub Decrypt(ByVal xmlDoc As XmlDocument, ByVal strKey As String, ByVal strIV As String)
        If xmlDoc.DocumentElement Is Nothing OrElse xmlDoc.DocumentElement.Name <> "EncryptedData" Then
            Throw New CryptographicException("暗号化された文書ではありません。")
        End If
        Dim data As Byte() = System.Convert.FromBase64String(xmlDoc.DocumentElement.InnerText)
        Using rijndael As New RijndaelManaged
            rijndael.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(strKey))
            rijndael.IV = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(strIV))
            xmlDoc.LoadXml(Encoding.UTF8.GetString(rijndael.CreateDecryptor().TransformFinalBlock(data, 0, data.Length)))
        End Using
    End Sub

    ''' <summary>Replaces the document with the element elementName encrypted as Decrypt reads it back.</summary>
    Public Sub Encrypt(ByVal xmlDoc As XmlDocument, ByVal elementName As String, ByVal strKey As String, ByVal strIV As String)
        Dim data As Byte() = Encoding.UTF8.GetBytes(xmlDoc.GetElementsByTagName(elementName)(0).OuterXml)
        Using rijndael As New RijndaelManaged
            rijndael.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(strKey))
            rijndael.IV = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(strIV))
            xmlDoc.LoadXml("<EncryptedData>" & System.Convert.ToBase64String(rijndael.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)) & "</EncryptedData>")
        End Using
    End Sub

End Class
End Namespace
