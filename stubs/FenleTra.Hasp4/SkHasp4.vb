' Stand-in for the HASP4 dongle library (FenleTra.Hasp4.SKHasp4.SkHasp4). It is a device: none is attached to this
' machine, so every call reports that no dongle answers and the caller's licence check refuses.
Namespace SKHasp4
    Public Class SkHasp4
        Private Const NoKey As String = "HASPキーが見つかりません。"

        Public Property passw1 As String
        Public Property passw2 As String

        ''' <summary>Whether a HASP key answers to passw1/passw2; never here.</summary>
        Public Function GetStatus(ByRef strErr As String) As Boolean
            strErr = NoKey
            Return False
        End Function

        ''' <summary>Reads one word of the key's memory; no key answers, so strRet stays as it was.</summary>
        Public Function ReadWord(ByRef strErr As String, ByVal intRec As Integer, ByRef strRet As String) As Boolean
            strErr = NoKey
            Return False
        End Function
    End Class
End Namespace
