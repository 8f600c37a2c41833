' Builds the condition string, records it in the settings dictionary, and, for a nonzero numeric
' input value, compares the unit from the title plus correction text with the unit in that string,
' returning the value with a unit or an error message.
Option Strict On
Option Explicit On

Imports FenleTra.Common.ObraNex

Partial Public Class ViewModel_Kensaku

    Function get発注書_条件リスト(
                                      ByVal str発注者_条件 As String,
                                      ByVal strRecJyoken As String,
                                      ByVal strTitle As String,
                                      ByVal str補正 As String,
                                      ByVal dic設定 As Dictionary(Of String, Object),
                                      Optional ByRef str実数入力値 As String = ""
                                      ) As String
        Dim retData As String = get発注書_条件リスト_sub(str発注者_条件, strRecJyoken, strTitle, str補正, dic設定, str実数入力値)
        retData = skData.KeywordHenkanToKey(retData)
        ' The dictionary receives the text before any unit handling, so the value returned later
        ' may differ from the stored one.
        Call New FenleTra.Common.Dictionary().ValueSet(dic設定, "カレント発注者選択値", retData)

        ' Empty, non-numeric or zero input skips unit checking entirely.
        If Not IsNumeric(str実数入力値) OrElse CDec(str実数入力値) = 0D Then Return retData

        Dim tmpTitle単位 As String = skData.MojiSeiri_Itigenka_単位(strTitle).Trim
        Dim tmp補正単位 As String = skData.MojiSeiri_Itigenka_単位(str補正).Trim
        Dim tmp発注者選択値単位 As String = MojiSeiri_Itigenka_単位抽出(retData).Trim
        Dim tmp合成単位 As String = skData.skReplace(tmpTitle単位 & tmp補正単位, "＿", "").Trim
        tmp合成単位 = MojiSeiri_Itigenka_単位抽出(tmp合成単位).Trim

        ' If either unit is blank, or both match, the keyword-converted string is returned
        ' unchanged.
        If Not (String.IsNullOrWhiteSpace(tmp発注者選択値単位) OrElse String.IsNullOrWhiteSpace(tmp合成単位)) Then
            If tmp合成単位 <> tmp発注者選択値単位 Then
                ' On failure the ByRef input is cleared; on success the result becomes the input
                ' value followed by the combined unit.
                If New ObraNex().単位変換(str実数入力値, tmp合成単位, str実数入力値, tmp発注者選択値単位) = False Then
                    retData = "発注図書とマスターの単位が異なり単位変換もできません"
                    str実数入力値 = ""
                Else
                    retData = str実数入力値 & " " & tmp合成単位
                End If
            End If
        End If

        Return retData

    End Function

End Class
