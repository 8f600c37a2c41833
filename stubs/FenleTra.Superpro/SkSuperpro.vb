' Stand-in for the SuperPro (Sentinel) dongle library (FenleTra.Superpro.SkSuperpro.SkSuperpro). It is a device,
' local or reached through a key server: none answers here, so Initialize and Read report that no key was found
' and the caller's licence check refuses. The connection settings are kept as the caller sets them.
Namespace SkSuperpro
    Public Class SkSuperpro
        Private Const NoKey As String = "SuperProキーが見つかりません。"

        Public Property SP_Protocol As Short
        ''' <summary>Where to look: below 3 a local key, 3 and above a key server.</summary>
        Public Property SP_ServerName As Short
        Public Property SP_IPAddress As String
        Public Property SP_SUBLICENSEADDRESS As String

        ''' <summary>Finds a key and takes a licence from it; never here.</summary>
        Public Function Initialize(ByRef strErr As String) As Boolean
            strErr = NoKey
            Return False
        End Function

        ''' <summary>Reads a cell of the key's memory; no key answers, so strData stays as it was.</summary>
        Public Function Read(ByRef strErr As String, ByVal lngAddress As Integer, ByRef strData As String) As Boolean
            strErr = NoKey
            Return False
        End Function

        ''' <summary>Gives back a licence taken by Initialize; none was taken here.</summary>
        Public Function ReleaseLicense(ByVal strServer As String, ByVal lngAddress As Integer, ByVal lngCount As Integer) As Boolean
            Return False
        End Function
    End Class
End Namespace
