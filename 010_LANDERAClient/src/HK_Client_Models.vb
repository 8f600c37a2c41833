' Builds two fixed lists for the client: combo entries that pair a name with a number, and folders
' to be treated as lacking permission. The folder list comes from the last string in BukaKou of
' the protection object stored in application properties under "protect". Single characters at
' fixed positions in that string are checked.
Imports System.Windows

Public Class HK_Client_Models


    ''' <summary>
    ''' Returns fifteen entries in insertion order; a number is shared by a group of names, e.g. 34
    ''' for the first seven.
    ''' </summary>
    Friend Function getdic発注者コンボ() As List(Of 発注者コンボ)
        Dim dic As New List(Of 発注者コンボ)
        dic.Add(New 発注者コンボ("広島県", 34))
        dic.Add(New 発注者コンボ("広島水道企業団", 34))
        dic.Add(New 発注者コンボ("広島市", 34))
        dic.Add(New 発注者コンボ("福山市", 34))
        dic.Add(New 発注者コンボ("三原市", 34))
        dic.Add(New 発注者コンボ("東広島市", 34))
        dic.Add(New 発注者コンボ("竹原市", 34))
        dic.Add(New 発注者コンボ("岡山県", 33))
        dic.Add(New 発注者コンボ("岡山市", 33))
        dic.Add(New 発注者コンボ("岡山県/岡山市", 33))
        dic.Add(New 発注者コンボ("神奈川県", 14))
        dic.Add(New 発注者コンボ("横浜市", 14))
        dic.Add(New 発注者コンボ("川崎市", 14))
        dic.Add(New 発注者コンボ("藤沢市", 14))
        dic.Add(New 発注者コンボ("東京都", 13))


        Return dic

    End Function
    ''' <summary>
    ''' Returns an empty list when the protection object is missing, its BukaKou is Nothing, or the
    ''' last string is shorter than 64 characters. Errors are shown in a message box, and any
    ''' folders added before the error are still returned.
    ''' </summary>
    Friend Function get権限無しフォルダ() As List(Of 権限無しフォルダ)
        Dim l As New List(Of 権限無しフォルダ)
        Try


            Dim pro As SkProtection.SkProtection.SkProtection_GI = TryCast(Application.Current.Properties.Item("protect"), SkProtection.SkProtection.SkProtection_GI)

            If pro Is Nothing Then
                Return l
            End If
            If pro.BukaKou IsNot Nothing Then
                Dim skk As String = pro.BukaKou.Last

                ' Each checked position holding "0" adds one folder; e.g. "0" at indexes 29 and 31
                ' only adds the ○単価契約 and ○下水 entries. Index 35 adds the 委託 folder with an empty
                ' last part.
                If skk.Length >= 64 Then
                    If skk.Substring(29, 1) = "0" Then
                        l.Add(New 権限無しフォルダ("34_広島県", "広島市", "工事", "○単価契約"))
                    End If

                    If skk.Substring(30, 1) = "0" Then
                        l.Add(New 権限無しフォルダ("34_広島県", "広島市", "工事", "○土木"))
                    End If
                    If skk.Substring(31, 1) = "0" Then
                        l.Add(New 権限無しフォルダ("34_広島県", "広島市", "工事", "○下水"))
                    End If

                    If skk.Substring(32, 1) = "0" Then
                        l.Add(New 権限無しフォルダ("34_広島県", "広島市", "工事", "○水道局"))
                    End If
                    If skk.Substring(35, 1) = "0" Then
                        l.Add(New 権限無しフォルダ("34_広島県", "広島市", "委託", ""))
                    End If


                End If


            Else
                Return l
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try


        Return l
    End Function

End Class
