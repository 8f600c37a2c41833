' Fills user-interface controls from a single string. The abstract class defines one Add operation
' that takes the string and a late-bound control, and each subclass handles one kind of control.
' The two list variants empty the control's Items, then split the string on ";" into entries and
' on "," into a text and value pair. The text and label variants just assign the string to Text.
Option Explicit On
Imports FenleTra.Win.DalroVex

Namespace DalroVex


    Public MustInherit Class lanleToret

        Public MustOverride Sub Add(ByVal str As String, ByRef contlor1 As Object)


    End Class

    Public Class skCheckBoxListSet : Inherits lanleToret

        Public Overrides Sub Add(ByVal strKoumokuList As String, ByRef checkboxlist1 As Object)

            Dim strBunsho() As String
            Dim strBunsho2() As String

            Dim k As Integer
            'コンボクリア
            k = checkboxlist1.Items.Count - 1
            ' Removing from the last index down keeps the lower indexes that are still to be
            ' removed valid.
            Do While k >= 0

                checkboxlist1.Items.RemoveAt(k)

                k = k - 1

            Loop

            ' For example, "A,1;B" adds item A with value 1, then item B with text only.
            strBunsho = Split(strKoumokuList, ";")

            For k = LBound(strBunsho) To UBound(strBunsho)

                ' InStr returns the comma's position, and any nonzero position counts as True.
                If InStr(strBunsho(k), ",") Then

                    strBunsho2 = Split(strBunsho(k), ",")

                    'コンボボックスに項目を追加する
                    checkboxlist1.Items.Add(strBunsho2(0))

                    ' Items(k) is the item just added, because the list was emptied and each entry
                    ' adds exactly one item. Any parts after the second comma are ignored.
                    checkboxlist1.Items(k).text = strBunsho2(0)
                    checkboxlist1.Items(k).value = strBunsho2(1)

                Else


                    'コンボボックスに項目を追加する
                    checkboxlist1.Items.Add(strBunsho(k))

                End If

            Next k

        End Sub

    End Class
    Public Class skRadioButtonListSset : Inherits lanleToret

        Public Overrides Sub Add(ByVal strKoumokuList As String, ByRef RadioButtonList1 As Object)

            Dim strBunsho() As String
            Dim strBunsho2() As String

            Dim k As Integer
            'コンボクリア
            k = RadioButtonList1.Items.Count - 1
            Do While k >= 0

                RadioButtonList1.Items.RemoveAt(k)

                k = k - 1

            Loop

            strBunsho = Split(strKoumokuList, ";")

            For k = LBound(strBunsho) To UBound(strBunsho)

                If InStr(strBunsho(k), ",") Then

                    strBunsho2 = Split(strBunsho(k), ",")

                    ''コンボボックスに項目を追加する
                    RadioButtonList1.Items.Add(strBunsho2(0))

                    RadioButtonList1.Items(k).text = strBunsho2(0)
                    RadioButtonList1.Items(k).value = strBunsho2(1)

                Else

                    ''コンボボックスに項目を追加する
                    RadioButtonList1.Items.Add(strBunsho(k))

                End If

            Next k

        End Sub

    End Class


    Public Class skTextboxSet : Inherits lanleToret

        Public Overrides Sub Add(ByVal strTitle As String, ByRef textbox1 As Object)


            ' Late bound: the object must expose a Text property.
            textbox1.Text = strTitle
        End Sub

    End Class
    Public Class skLabelSet : Inherits lanleToret

        Public Overrides Sub Add(ByVal strTitle As String, ByRef label1 As Object)


            label1.Text = strTitle
        End Sub
    End Class





End Namespace
