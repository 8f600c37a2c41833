' Fills WinForms ListViews from dictionaries of parameter strings, reads XML attributes by name,
' and checks through Win32 calls whether the current process owns a window of a given class.
' ListviewAdd relies on ListviewInit to build the columns before it adds rows. Column settings and
' cell values are pulled out of packed strings with DalviLin.PrmGet. Attribute values pass through
' ObraNex.XmlKinshiMojiChikan before they are returned.
Imports System.Xml
Imports FenleTra.Common.ObraNex
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Windows.Forms

Namespace DalroVex
Public Class skListview

    ''' <summary>
    ''' Sets up a sorted, full-row, gridded Details view and adds one column for each dicPrm entry,
    ''' in dictionary order. Each entry's value supplies the column's title, width and alignment.
    ''' </summary>
    Public Sub ListviewInit(ByRef ListView1 As ListView, dicPrm As Dictionary(Of String, String))
        Dim skST As New DalviLin
        ListView1.FullRowSelect = True
        ListView1.GridLines = True
        ListView1.Sorting = SortOrder.Ascending
        ListView1.View = View.Details
        For Each key In dicPrm.Keys
            Dim strTitle As String = skST.PrmGet(dicPrm(key.ToString), "title")
            ' CInt throws if the width or alignment text is missing or not numeric, so a bad entry
            ' stops the setup partway.
            Dim intWidth As Integer = CInt(skST.PrmGet(dicPrm(key.ToString), "width"))
            Dim intAlign As Integer = CInt(skST.PrmGet(dicPrm(key.ToString), "HorizontalAlignment"))
            ListView1.Columns.Add(strTitle, intWidth, CType(intAlign, HorizontalAlignment))
        Next
    End Sub

    Public Sub ListviewAdd(ByRef ListView1 As ListView, _
                           ByVal dicPrm As Dictionary(Of String, String), _
                           ByRef dicKensakuresult As Dictionary(Of String, String))

        ' Columns are built first, so the cells added below line up with them.
        Call ListviewInit(ListView1, dicPrm)

        For Each result As KeyValuePair(Of String, String) In dicKensakuresult
            Dim itmBuf As New ListViewItem
            ' The result key becomes the first cell, which the ascending sort orders rows by.
            itmBuf.Text = result.Key
            For Each kv As KeyValuePair(Of String, String) In dicPrm
                Dim skST As New FenleTra.Common.ObraNex.DalviLin
                ' Each dicPrm key is also the name used to read that column's value from the
                ' result's packed string.
                itmBuf.SubItems.Add(skST.PrmGet(dicKensakuresult(result.Key), kv.Key))
            Next
            ListView1.Items.Add(itmBuf)
        Next
    End Sub
End Class

Public Class skXml
    Public Function GetXmlAttrbute(ByVal XmlE As XmlElement, ByVal strName As String) As String

        Dim objXML As New ObraNex

        For i As Integer = 0 To XmlE.Attributes.Count - 1

            ' Names are compared case-insensitively, and the first matching attribute wins.
            If XmlE.Attributes(i).Name.ToLower = strName.ToLower Then
                Return objXML.XmlKinshiMojiChikan(XmlE.Attributes(i).Value)
            End If
        Next
        ' An empty string also stands for a missing attribute, so callers cannot tell it from an
        ' empty value.
        Return ""
    End Function

    ''' <summary>
    ''' Same lookup, but the two extra strings are passed on to the replacement call.
    ''' </summary>
    Public Function GetXmlAttrbute(ByVal XmlE As XmlElement, _
                                   ByVal strName As String, _
                                   ByVal strkinshiMoji As String, _
                                   ByVal strChikanMoji As String) As String
        Dim objXML As New ObraNex

        For i As Integer = 0 To XmlE.Attributes.Count - 1

            If XmlE.Attributes(i).Name.ToLower = strName.ToLower Then
                Return objXML.XmlKinshiMojiChikan(XmlE.Attributes(i).Value, strkinshiMoji, strChikanMoji)
            End If
        Next
        Return ""

    End Function
End Class
End Namespace

Public Class WinHelper

    ''' <summary>
    ''' Callback signature for both enumerations. Returning False stops the walk.
    ''' </summary>
    Private Delegate Function EnumWindowsProc(hWnd As IntPtr, lParam As IntPtr) As Boolean

    <DllImport("user32.dll", SetLastError:=True)>
    Private Shared Function EnumWindows(lpEnumFunc As EnumWindowsProc, lParam As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", SetLastError:=True)>
    Private Shared Function EnumChildWindows(hWndParent As IntPtr, lpEnumFunc As EnumWindowsProc, lParam As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function GetClassName(hWnd As IntPtr, lpClassName As StringBuilder, nMaxCount As Integer) As Integer
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function GetWindowText(hWnd As IntPtr, lpString As StringBuilder, nMaxCount As Integer) As Integer
    End Function

    <DllImport("user32.dll")>
    Private Shared Function GetWindowThreadProcessId(hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    End Function

    Public Shared Function IsMessageBoxShown() As Boolean
        ' "#32770" is the Win32 dialog window class, which standard message boxes use.
        Return IsWindowShownByClassName("#32770")
    End Function

    Public Shared Function IsWindowShownByClassName(targetClassName As String) As Boolean

        ' Only windows owned by this process count, so dialogs from other programs are ignored.
        Dim targetProcessId As Integer = Process.GetCurrentProcess().Id
        Dim isShow As Boolean = False

        EnumWindows(Function(hWnd As IntPtr, lParam As IntPtr) As Boolean
                        Dim sb As New StringBuilder(256)
                        ' The class name is read into a 256-character buffer before it is compared
                        ' exactly.
                        GetClassName(hWnd, sb, sb.Capacity)
                        If sb.ToString() = targetClassName Then
                            ' ウィンドウが表示されている場合の処理
                            Dim processId As Integer = 0
                            GetWindowThreadProcessId(hWnd, processId)
                            If processId = targetProcessId Then
                                isShow = True
                                ' Stops the enumeration once a match is found. isShow is captured
                                ' by the lambda and read after EnumWindows returns.
                                Return False
                            End If
                        End If
                        Return True
                    End Function, IntPtr.Zero)

        Return isShow
    End Function
End Class
