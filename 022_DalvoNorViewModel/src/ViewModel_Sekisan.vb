' Reads tab-separated text from the clipboard, such as copied spreadsheet cells, and finds the
' header line containing 名称. It then checks that every required column is present. Each non-blank
' line after the header becomes one record that starts with 行番号 and is followed by column=value
' pairs for the recognized columns. Records are joined with "[改行]". A missing header column, no
' text on the clipboard, or an exception all end in an empty string, after a message box or log
' entries.
Imports FenleTra
Imports FenleTra.Common.ObraNex
Imports DalvoNor.Model
Imports DalvoNor.Model.Row_Sekisan_Data
Imports DalvoNor.Model.Row_Sekisan_Header
Imports DalvoNor.Model.Row_Sekisan_Meisai
Imports System.Windows
Imports FenleTra.WPF.UserControls

Public Class ViewModel_Sekisan
    Inherits FenleTra.ViewModel.ViewModel_Base

    Protected _Global_Variable As Global_Variable


    ''' <summary>
    ''' The shared variables are Nothing if the application property is absent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)

    End Sub

    ''' <summary>
    ''' Both arguments are comma-separated column names; passing Nothing selects the default
    ''' required and optional lists below.
    ''' </summary>
    Public Function Clipboard_読込(ByVal str必須 As String, ByVal str可能 As String) As String
        Try
            If Clipboard.ContainsText() = False Then
                MessageBox.Show("テキストデータがコピーされていません")
                Return ""
            End If

            ' クリップボード内のテキストデータをコンソールに出力する 
            Dim text As String = Clipboard.GetText()
            Console.WriteLine(text)

            Dim DalviLin As New FenleTra.Common.ObraNex.DalviLin
            ' Lines are split only on CRLF, so LF-only text arrives as a single line; a trailing
            ' CRLF leaves an empty last element that the record loop skips.
            Dim clipbordData = Split(text, vbCrLf)

            Dim str必須列_All = "名称,規格,数量,単価,単位"
            If str必須 IsNot Nothing Then str必須列_All = str必須

            Dim str必須列_読込 = "数量率,単価率,備考"
            If str可能 IsNot Nothing Then str必須列_読込 = str可能

            Dim 必須列_Readカウント As Integer = 0
            Dim 必須列_Read As String = ""
            Dim 必須列_行 As Integer = 0

            ' Every line containing 名称 is treated as a header. The last one decides the header
            ' text and start row, but the match counts from all of them add up.
            For i = 0 To clipbordData.Count - 1
                If clipbordData(i).Contains("名称") Then
                    必須列_行 = i + 1
                    必須列_Read = clipbordData(i)

                    For Each strColum In Split(str必須列_All, ",")
                        For Each strColumData In Split(clipbordData(i), vbTab)
                            If Not String.IsNullOrWhiteSpace(strColumData) Then
                                If strColum.Trim() = strColumData.Trim() Then
                                    必須列_Readカウント += 1
                                End If
                            End If
                        Next
                    Next
                End If
            Next

            ' With the five default names, a header with all five passes with a count of 5. If 単位
            ' is missing the count is 4 and the check fails, and a repeated column name counts
            ' twice and fails too.
            If 必須列_Readカウント <> Split(str必須列_All, ",").Count Then
                MessageBox.Show("必要な列項目が設定されていません。" & vbCrLf & "必須列：" & str必須列_All & vbCrLf & "読込列：" & 必須列_Read)
                Return ""
            End If

            ' Maps header cell position to column name for both lists. An optional column that is
            ' absent is simply not mapped, while a cell matching names in both lists makes Add
            ' throw, ending in the Catch.
            Dim dic読込列_読込列_idx = New Dictionary(Of Integer, String)
            For i = 0 To Split(必須列_Read, vbTab).Count - 1

                For Each strColum In Split(str必須列_All, ",")
                    If Not String.IsNullOrWhiteSpace(strColum) Then

                        If Split(必須列_Read, vbTab)(i).Trim() = strColum.Trim() Then
                            dic読込列_読込列_idx.Add(i, strColum)
                        End If
                    End If
                Next

                For Each strColum In Split(str必須列_読込, ",")
                    If Not String.IsNullOrWhiteSpace(strColum) Then

                        If Split(必須列_Read, vbTab)(i).Trim() = strColum.Trim() Then
                            dic読込列_読込列_idx.Add(i, strColum)
                        End If
                    End If
                Next
            Next
            Dim rtnData = ""
            ' idx is the zero-based line index, so a header at index 0 gives the first record
            ' 行番号=1; blank lines are skipped but still use up an index.
            For idx = 必須列_行 To clipbordData.Count - 1

                If Not String.IsNullOrWhiteSpace(clipbordData(idx)) Then
                    Dim strData = Split(clipbordData(idx), vbTab)

                    Dim strTitle = "行番号=" & idx.ToString
                    For i1 = 0 To strData.Count - 1
                        If dic読込列_読込列_idx.ContainsKey(i1) Then
                            ' Cells at unmapped positions are ignored; mapped values pass through
                            ' KeywordHenkanToWord before PrmSet combines them into the record.
                            strTitle = DalviLin.PrmSet(strTitle, dic読込列_読込列_idx(i1) & "=" & DalviLin.KeywordHenkanToWord(strData(i1)))
                        End If
                    Next

                    ' The separator goes only between records, never before the first.
                    If Not String.IsNullOrWhiteSpace(rtnData) Then rtnData &= "[改行]"
                    rtnData &= strTitle
                End If
            Next

            Console.WriteLine(rtnData)
            Return rtnData

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
            Return ""
        End Try
    End Function
End Class
