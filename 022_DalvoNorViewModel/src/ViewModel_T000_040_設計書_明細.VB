Imports FenleTra.Common.SkLog
Imports FenleTra.Common.ObraNex

Public Class ViewModel_T000_040_設計書_明細

    Private myEventlog As SKEventLog

    Private myFilelog As SKFileLog

    Public Sub New()
        MyBase.New()
        myEventlog = TryCast(System.Windows.Application.Current.Properties("eventlog"), SKEventLog)
        myFilelog = TryCast(System.Windows.Application.Current.Properties("filelog"), SKFileLog)
    End Sub

    Public Function Get_MeiBack(A006 As String, T031_週休補正区分 As String, T031_週休補正係数_市場単価 As String, T040_M900 As String, T040_M900_週休補正処理 As String) As String
        Try
            Dim stringData As New DalviLin()
            Dim strKey As String = ""
            Dim strData As String = ""
            Dim bHowever As Boolean = False
            Dim strMeiBack As String = ""

            Dim strHead As String = Left(A006, 1)
            If strHead = "D" Then
                strData = stringData.PrmGet(T040_M900, "週休補正区分")
                If strData <> "労務費" AndAlso strData <> "機械経費_賃料" Then
                    If InStr(1, strData, "市場単価") > 0 Then
                        strKey = "週休補正係数_" & strData
                        strData = stringData.PrmGet(T040_M900, "週休補正処理")
                        If String.IsNullOrWhiteSpace(strData) Then
                            strData = T040_M900_週休補正処理
                        End If
                        If strData = "補正しない" Then
                            bHowever = False
                        Else
                            bHowever = True
                        End If
                        If bHowever Then
                            strData = stringData.PrmGet(T031_週休補正係数_市場単価, strKey)
                            If Not String.IsNullOrWhiteSpace(strData) Then
                                strData = T031_週休補正区分
                                Dim strPrefix1 As String = Left(strData, 2)
                                If strPrefix1 = "4週" Then
                                    strMeiBack = " " & Mid(strData, 3, 2)
                                End If
                            End If
                        End If
                    ElseIf InStr(1, strData, "標準単価") > 0 Then
                        strKey = "週休補正係数_" & strData
                        strData = stringData.PrmGet(T040_M900, "週休補正処理")
                        If String.IsNullOrWhiteSpace(strData) Then
                            strData = T040_M900_週休補正処理
                        End If
                        If strData = "補正しない" Then
                            bHowever = False
                        Else
                            bHowever = True
                        End If
                        If bHowever Then
                            strData = stringData.PrmGet(T031_週休補正係数_市場単価, strKey)
                            If Not String.IsNullOrWhiteSpace(strData) Then
                                strData = T031_週休補正区分
                                Dim strPrefix2 As String = Left(strData, 2)
                                If strPrefix2 = "4週" Then
                                    strMeiBack = " " & Mid(strData, 3, 2)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            Return strMeiBack
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function
End Class
