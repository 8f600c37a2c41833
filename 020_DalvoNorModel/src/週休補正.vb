Imports FenleTra.Common.ObraNex

''' <summary>
''' 週休補正係数：M900 のパラメータ文字列のうち「週休補正係数_」で始まる項目
''' </summary>
Public Class 週休補正

    ''' <summary>
    ''' Filters the pairs that DalviLin.PrmToDictionary parses from strM900, keeping only keys that
    ''' start with "週休補正係数_" and their values unchanged.
    ''' </summary>
    Public Shared Function Generate週休補正係数Dictionary(ByVal strM900 As String) As Dictionary(Of String, String)
        Dim dic As New Dictionary(Of String, String)
        For Each kv As KeyValuePair(Of String, String) In DalviLin.PrmToDictionary(strM900)
            If kv.Key.StartsWith("週休補正係数_") Then dic.Add(kv.Key, kv.Value)
        Next
        ' An input with no matching key returns an empty dictionary, not Nothing.
        Return dic
    End Function

End Class
