' Emulates VB6 runtime behaviour for migrated forms. It provides conversion helpers (Split, CInt,
' Len, Format and Shift_JIS byte-wise string functions) that mostly return 0, "" or an empty array
' instead of throwing. LoadCtl_ helpers imitate VB6 control arrays with a SortedList keyed by
' array index, and further helpers convert between Scripting.Dictionary and .NET dictionaries. A
' LoadCtl_ call returns the element already stored for an index, builds a fresh control when the
' list is empty, or copies a template element through a Clone_ method and names the copy
' "_<prefix>_<index>". Option Strict Off is relied on for implicit late-bound conversions between
' Object, String, Date and numbers.
Option Explicit On
Option Strict Off

Imports FenleTra.Migration.Controls
Imports System.Globalization
Imports FenleTra.Migration.Controls.FPSpreadADO
Imports System.SystemExtensions
Imports System.Linq

Namespace Global.FenleTra.Migration.Functions
	''' <summary>
	''' Every member is Shared except the Friend Clone_ methods, which are instance members, so the
	''' LoadCtl_ methods create a short-lived VB6Function just to call them; the class keeps no
	''' state.
	''' </summary>
	Public Class VB6Function

        ''' <summary>
        ''' VB6のSplit関数
        ''' ※.NET のSplit関数を呼び出し
        ''' </summary>
        ''' <param name="argString"></param>
        ''' <param name="argSeparator"></param>
        ''' <param name="limit"></param>
        ''' <param name="comp"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' 引数 argString が String.Emptyが指定された場合は、.NET のSplitでは、List(0)="" が戻されるが、
        ''' VB6 では要素数 0 の配列が戻されるため調整
        ''' </remarks>
        Public Shared Function VB6Split(argString As String, argSeparator As String, _
             Optional limit As Integer = -1, Optional comp As CompareMethod = CompareMethod.Binary) As String()
            ' VB string equality treats Nothing as equal to "", so both a null and an empty
            ' argument yield a zero-length array, whereas Strings.Split would return one empty
            ' element.
            If argString = "" Then
                VB6Split = New String() {}
            Else
                ' With limit -1 every piece is returned and empty pieces are kept: "a,b,,c" split
                ' on "," gives "a", "b", "", "c". CompareMethod.Text makes a letter separator
                ' match regardless of case.
                VB6Split = Strings.Split(argString, argSeparator, limit, comp)
            End If
        End Function

        ''' <summary>
        ''' VB6のCInt関数
        ''' </summary>
        ''' <param name="argObject"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' 指定された式を Integer データ型に変換します。
        ''' "&H" と "&B" は、16 進数と 2 進数の数値表記をそれぞれあらわしています。
        ''' </remarks>
        Public Shared Function VB6CInt(argObject As String) As Integer
            ' Blank or null input gives 0, "&H" text is parsed in base 16, anything else goes
            ' through Decimal and is rounded, and both non-numeric text and any exception
            ' (overflow, a bad hex digit) give 0 instead of an error.
            Try
                If argObject Is Nothing Then Return 0
                Dim workStr As String = argObject
                workStr = workStr.Trim
                If String.IsNullOrWhiteSpace(workStr) Then
                    Return 0
                Else
                    ' The length test demands at least one digit after "&H", so a bare "&H" falls
                    ' to the Decimal branch, fails and returns 0; the prefix test is
                    ' case-sensitive, so "&h1F" is not read as hex.
                    If workStr.Length >= 3 And workStr.StartsWith("&H") Then
                        workStr = workStr.Remove(0, 2)
                        ' Base 16 conversion reads the digits as a 32-bit two's-complement
                        ' pattern: "&HFF" gives 255 and "&HFFFFFFFF" gives -1; more than eight
                        ' digits overflow into the Catch and return 0.
                        Return Convert.ToInt32(workStr, 16)
                    Else
                        Dim wkDecimal As Decimal
                        ' Decimal.TryParse follows the current culture and accepts thousands
                        ' separators ("1,234" gives 1234) but not an exponent such as "1E3".
                        ' Convert.ToInt32(Decimal) rounds half to even, so 2.5 gives 2 and 3.5
                        ' gives 4, and values outside the Integer range throw into the Catch.
                        If Decimal.TryParse(argObject.Trim, wkDecimal) Then
                            Return Convert.ToInt32(wkDecimal)
                        Else
                            'vb6から移行 2023/06/14 -start
                            ' 数値でないものの判定
                            Return 0
                        End If
                        'vb6から移行 2023/06/14 -end
                    End If
                End If

            Catch ex As Exception
                'vb6から移行 2023/06/14 -start
                Return 0
                'vb6から移行 2023/06/14 -end
            End Try
        End Function

        ''' <summary>
        ''' VB6のCInt関数
        ''' </summary>
        ''' <param name="argObject"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' 指定された式を Integer データ型に変換します。
        ''' "&H" と "&B" は、16 進数と 2 進数の数値表記をそれぞれあらわしています。
        ''' </remarks>
        Public Shared Function VB6CInt(argObject As Object) As Integer
            ' Booleans are mapped before the Try to VB6 truth values, True to -1 and False to 0,
            ' the same as the Boolean overload.
            If TypeOf argObject Is Boolean Then
                If argObject = True Then Return -1 Else Return 0
            End If
            Try
                ' Select Case True takes the first Case whose type test holds; a Nothing argument
                ' matches none of them and reaches CInt(Nothing), which gives 0.
                Select Case True
                    Case TypeOf argObject Is String
                        Dim workStr As String = argObject
                        workStr = workStr.Trim
                        If String.IsNullOrWhiteSpace(workStr) Then
                            Return 0
                        Else
                            If workStr.Length >= 3 And workStr.StartsWith("&H") Then
                                workStr = workStr.Remove(0, 2)
                                Return Convert.ToInt32(workStr, 16)
                            Else
                                Dim wkDecimal As Decimal
                                ' Strings follow the same rules as the String overload: trimmed,
                                ' hex only with "&H" and at least one digit, otherwise Decimal
                                ' with half-to-even rounding, and 0 for text that is not a number.
                                If Decimal.TryParse(CStr(argObject).Trim, wkDecimal) Then
                                    Return Convert.ToInt32(wkDecimal)
                                Else
                                    'vb6から移行 2023/06/14 -start
                                    ' 数値でないものの判定
                                    Return 0
                                    'vb6から移行 2023/06/14 -end
                                End If
                            End If
                        End If

                    Case TypeOf argObject Is Date OrElse TypeOf argObject Is DateTime
                        ' ToOADate yields a Double counting days from the OLE base date with the
                        ' time as a fraction; under Option Strict Off the Return narrows it to
                        ' Integer by rounding, so a time after noon moves the result to the next
                        ' day number.
                        Return CDate(argObject).ToOADate

                    Case TypeOf argObject Is Color
                        ' ToOle puts red in the low byte, so Color.Red becomes 255 and Color.Blue
                        ' 16711680.
                        Return ColorTranslator.ToOle(CType(argObject, Color))

                    Case TypeOf argObject Is IntPtr
                        ' In a 64-bit process ToInt32 throws when the pointer does not fit in 32
                        ' bits, and the Catch then returns 0.
                        Return CType(argObject, IntPtr).ToInt32

                    Case Else
                        ' Remaining values go through VB's CInt: fractional numbers round half to
                        ' even, and anything CInt cannot convert lands in the Catch and returns 0.
                        Return CInt(argObject)
                End Select

            Catch ex As Exception
                'vb6から移行 2023/06/14 -start
                Return 0
                'vb6から移行 2023/06/14 -end
            End Try
        End Function

        ''' <summary>
        ''' VB6のCInt関数
        ''' </summary>
        ''' <param name="argObject"></param>
        ''' <returns></returns>
        Public Shared Function VB6CInt(argObject As IntPtr) As IntPtr
            ' An argument statically typed IntPtr binds here and comes back unchanged at full
            ' width instead of being narrowed through the Object overload.
            Return argObject
        End Function

        ''' <summary>
        ''' VB6のCInt関数
        ''' </summary>
        ''' <param name="argObject"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function VB6CInt(argObject As Boolean) As Integer
            ' True maps to -1 (all bits set) and False to 0, as VB6 numbers truth values.
            If argObject = True Then Return -1 Else Return 0
        End Function

        ''' <summary>
        ''' VB6のLen関数
        ''' パラメータで指定した string が必要とする記憶域の大きさ（バイト数）を返します。
        ''' </summary>
        ''' <param name="value">Visual Basic で使用される任意の有効な文字列式を指定します。</param>
        ''' <returns></returns>
        ''' <remarks>
        ''' 数値データ型に対して使用される場合、Len 関数は格納するのに必要なバイト数の値を返します。
        ''' </remarks>
        Public Shared Function VB6_Len(ByVal value As String) As Integer
            Dim result As Integer = 0
            Try
                ' Strings.Len of a String counts characters and gives 0 for Nothing; it does not
                ' count bytes, so a full-width character counts 1 here while LenB counts it as 2.
                result = Strings.Len(value)
            Catch ex As Exception
                MessageBox.Show("vb6_Len" & vbCrLf & ex.ToString)
                result = 0
            End Try
            Return result
        End Function
        ''' <summary>
        ''' VB6のLen関数
        ''' パラメータで指定した string が必要とする記憶域の大きさ（バイト数）を返します。
        ''' </summary>
        ''' <param name="value">Visual Basic で使用される任意の有効な文字列式を指定します。</param>
        ''' <returns></returns>
        ''' <remarks>
        ''' 数値データ型に対して使用される場合、Len 関数は格納するのに必要なバイト数の値を返します。
        ''' </remarks>
        Public Shared Function VB6_Len(value As Object) As Integer
            Dim result As Integer = 0
            Try
                ' DBNull from a data row is mapped to 0 first; other values reach the Object
                ' overload of Strings.Len. Any exception is shown with its details in a message
                ' box and 0 is returned.
                If IsDBNull(value) Then
                    result = 0
                Else
                    result = Strings.Len(value)
                End If
            Catch ex As Exception
                MessageBox.Show("vb6_Len" & vbCrLf & ex.ToString)
                result = 0
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Classifies the trimmed text in a fixed order, then formats it. Decimal-parsable text
        ''' stays as number text, date-parsable text becomes a Date, "True"/"False" become "1"/"0"
        ''' and blank text returns "". Text that only Double can parse is kept unchanged, and
        ''' "&amp;H"/"&amp;B" text is converted from base 16 or 2. Number text goes to
        ''' MigrationSupport.Utils.Format, dates to DateTime.ToString, and any exception shows a
        ''' message box and returns "".
        ''' </summary>
        Public Shared Function VB6_Format(argValue As String, Optional format As String = "") As String
            Dim number As Decimal
            Dim dateTimeValue As Date
            Dim wkValue As String
            Dim wkTryDate As Date

            Try

                ' Trim of Nothing gives "", so a null argument fails every parse, reaches the
                ' empty-string branch and returns "".
                argValue = Trim(argValue)

                ' The number test runs before the date test, so an all-digit string that could
                ' also be read as a date is handled as a number.
                If Decimal.TryParse(argValue, number) Then
                    wkValue = argValue
                ElseIf Date.TryParse(argValue, wkTryDate) Then
                    dateTimeValue = wkTryDate
                Else
                    If argValue = "True" Then
                        wkValue = "1"
                    ElseIf argValue = "False" Then
                        wkValue = "0"
                    ElseIf argValue = String.Empty Then
                        Return ""
                    Else
                        Dim wkDouble As Double
                        ' Decimal.TryParse rejects exponent notation under its default styles
                        ' while Double.TryParse accepts it, so "1E5" reaches this branch and is
                        ' kept as written.
                        If Double.TryParse(argValue, wkDouble) Then
                            wkValue = argValue.ToString
                        Else

                            wkValue = argValue
                            ' 16進数文字列だった場合、10進数に変換する
                            Dim wkDateTryFlag As Boolean = True

                            ' A successful base conversion skips the second date attempt: "&H1F"
                            ' becomes "31" and "&B101" becomes "5". An invalid digit such as in
                            ' "&HZZ" throws into the Catch, which shows the message box and
                            ' returns "".
                            If argValue.StartsWith("&H") Then
                                argValue = argValue.Remove(0, 2)
                                wkValue = Convert.ToInt32(argValue, 16)
                                wkDateTryFlag = False
                            ElseIf argValue.StartsWith("&B") Then
                                argValue = argValue.Remove(0, 2)
                                wkValue = Convert.ToInt32(argValue, 2)
                                wkDateTryFlag = False
                            End If
                            Dim wkDateValue As Date
                            ' Only text that matched nothing earlier is tried as a date again; if
                            ' that fails, dateTimeValue keeps its default and the raw text is
                            ' formatted as a value below.
                            If wkDateTryFlag AndAlso Date.TryParse(argValue, wkDateValue) Then
                                dateTimeValue = wkDateValue
                            End If

                        End If

                    End If
                End If

                ' An unassigned Date equals Nothing (the minimum Date), which is how the value
                ' path is told apart from the date path.
                If dateTimeValue = Nothing Then
                    If String.IsNullOrWhiteSpace(format) Then
                        Return wkValue.ToString
                    Else
                        ' Value text with a format is handed to MigrationSupport.Utils.Format with
                        ' the system's first day of week and first week of year.
                        Return MigrationSupport.Utils.Format(wkValue, format, MigrationSupport.Utils.FirstDayOfWeek.System, MigrationSupport.Utils.FirstWeekOfYear.System)
                    End If
                End If

                If String.IsNullOrWhiteSpace(format) Then
                    ' With no format the Date is returned through VB's implicit Date-to-String
                    ' conversion, which follows the current culture.
                    Return dateTimeValue
                End If

                ' A format starting with "g" is rendered with ja-JP switched to the Japanese
                ' calendar, so "gg" prints the era name and "yy" the year within that era; every
                ' other format uses the current culture and the Gregorian calendar.
                If format.Substring(0, 1) = "g" Then
                    Dim dtfi As DateTimeFormatInfo = New CultureInfo("ja-JP").DateTimeFormat
                    dtfi.Calendar = New JapaneseCalendar()
                    Return dateTimeValue.ToString(format, dtfi)
                End If

                Return dateTimeValue.ToString(format)

            Catch ex As Exception
                MessageBox.Show("VB_Format Error" & vbCrLf & argValue & vbCrLf & format)
                Return ""
            End Try


        End Function
        ''' <summary>
        ''' Compares Value with its type's initial value using the operator text in Kigou. "&gt;" is
        ''' True for a Date above the minimum, a non-empty String or a number above 0, "=" is True
        ''' for the minimum Date, "" or 0, and "&lt;&gt;" answers the opposite of "=". Any other
        ''' Kigou, and "&gt;" on the minimum Date after its message box, fall off the end and return
        ''' False.
        ''' </summary>
        Public Shared Function VB6_InitialValueCheck(Value As Object, Kigou As String) As Boolean
            If Kigou = ">" Then
                Select Case True
                    Case TypeOf Value Is DateTime
                        ' #12:00:00 AM# has no date part, so it is the minimum Date (midnight of
                        ' year 1), the value an unassigned Date holds.
                        If Value > #12:00:00 AM# Then
                            Return True
                        Else
                            MessageBox.Show("予期しない IF 文です。[VB6Function.bas] * (VB6_InitialValueCheck) Value =" & Value & " kigou =" & Kigou)
                        End If
                    Case TypeOf Value Is String
                        If Value > "" Then
                            Return True
                        Else
                            Return False
                        End If

                    Case Else
                        Dim number As Decimal
                        ' Under Option Strict Off Value is turned into text for TryParse; Nothing
                        ' or a non-numeric object fails and shows the error box. When it parses,
                        ' the late-bound comparison with 0 uses the original value, so 3.5 gives
                        ' True and 0 gives False.
                        If Decimal.TryParse(Value, number) Then
                            If Value > 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            MessageBox.Show("FenleTra.Migration" & vbCrLf & "VB6_InitialValueCheck error")
                            Return False
                        End If
                End Select

            ElseIf Kigou = "=" Then

                ' Each type branch returns True only for that type's initial value; values of
                ' other types that are not numeric still show the error box and return False.
                Select Case True
                    Case TypeOf Value Is DateTime
                        If Value = #12:00:00 AM# Then
                            Return True
                        Else
                            Return False
                        End If
                    Case TypeOf Value Is String
                        If Value = "" Then
                            Return True
                        Else
                            Return False
                        End If
                    Case Else
                        Dim number As Decimal
                        If Decimal.TryParse(Value, number) Then
                            If Value = 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            MessageBox.Show("FenleTra.Migration" & vbCrLf & "VB6_InitialValueCheck error")
                            Return False
                        End If
                End Select

            ElseIf Kigou = "<>" Then

                ' Answers the inverse of "=" for Dates, Strings and numbers, but a value that is
                ' not numeric gives False here too after the error box.
                Select Case True
                    Case TypeOf Value Is DateTime
                        If Value = #12:00:00 AM# Then
                            Return False
                        Else
                            Return True
                        End If
                    Case TypeOf Value Is String
                        If Value = "" Then
                            Return False
                        Else
                            Return True
                        End If
                    Case Else
                        Dim number As Decimal
                        If Decimal.TryParse(Value, number) Then
                            If Value = 0 Then
                                Return False
                            Else
                                Return True
                            End If
                        Else
                            MessageBox.Show("FenleTra.Migration" & vbCrLf & "VB6_InitialValueCheck error")
                            Return False
                        End If
                End Select
            End If

        End Function
#Region "コントロール配列制御"

        ''' <summary>
        ''' Only keys above 0 are unloaded, so element 0 stays as the template that LoadCtl_SS
        ''' copies. The control is taken off its parent, disposed and dropped from the list; an
        ''' unknown index changes nothing and still returns True, and an exception shows a message
        ''' and returns False.
        ''' </summary>
        Public Shared Function UnLoadCtl_SS(sl As SortedList(Of Integer, fpSpread), index As Integer) As Boolean
            Try
                If sl.IndexOfKey(index) > -1 AndAlso index > 0 Then
                    Dim cm As New ControlManager
                    cm.SuspendRedraw(sl(index))
                    sl(index).Parent.Controls.Remove(sl(index))
                    sl(index).Dispose()
                    sl(index) = Nothing
                    sl.Remove(index)
                End If
                Return True

            Catch ex As Exception
                MessageBox.Show("UnLoadCtl_SS　Error")
                Return False
            End Try
        End Function

        ''' <summary>
        ''' A known index is returned as is, attached to Parent first when Parent is given and the
        ''' control has none. With an empty list a parentless "_SS_&lt;index&gt;" control is
        ''' created. Otherwise the element under key 0 is the template and must exist; its Clone
        ''' receives Parent. On an exception a message is shown and Nothing is returned.
        ''' </summary>
        Public Shared Function LoadCtl_SS(sl As SortedList(Of Integer, fpSpread), index As Integer, Optional Parent As Control = Nothing) As fpSpread
            Dim m As fpSpread
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    If Parent IsNot Nothing AndAlso sl(index).Parent Is Nothing Then
                        Parent.Controls.Add(sl(index))
                    End If
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New fpSpread
                    m.Name = "_SS_" & index
                Else
                    '20231204 タブコントロール内にコントロール配列を配置する処理を追記 -start
                    If Parent Is Nothing Then
                        ' Without an explicit Parent the copy goes into the same container as
                        ' element 0, such as a tab page holding the array.
                        Parent = sl(0).Parent
                    End If
                    '20231204 タブコントロール内にコントロール配列を配置する処理を追記 -end
                    m = sl(0).Clone(Parent)
                    ' The prefix is the second segment after splitting on "_": "_SS_0" splits into
                    ' "", "SS", "0", so loading index 3 yields "_SS_3". A template name without a
                    ' leading underscore and a second segment throws into the Catch.
                    namePart = sl(0).Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                ' SortedList.Add keeps keys in ascending order, so sl.First and enumeration follow
                ' array index rather than load order; a duplicate key cannot arrive here because
                ' existing keys returned earlier.
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_SS　Error")
            End Try
        End Function

        ''' <summary>
        ''' Unlike LoadCtl_SS, the template is sl.First, the element with the lowest key, so key 0
        ''' need not exist. Clone_Label already adds the copy to the template's parent, while a
        ''' label created for an empty list has no parent and must be placed by the caller. On an
        ''' exception a message is shown and Nothing is returned.
        ''' </summary>
        Public Shared Function LoadCtl_Label(sl As SortedList(Of Integer, VB6ExLabel), index As Integer) As VB6ExLabel

            Dim m As VB6ExLabel
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New VB6ExLabel
                    m.Name = "_Label_" & index
                Else
                    Dim sourceKey As VB6ExLabel = sl.First.Value
                    ' Clone_ methods are instance members, so a VB6Function is created only to
                    ' call them.
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_Label(sourceKey)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_Label　Error")
            End Try
        End Function

        ''' <summary>
        ''' Follows the LoadCtl_Label pattern for Buttons: an existing element is returned, the
        ''' lowest-key element is copied through Clone_Button and renamed
        ''' "_&lt;prefix&gt;_&lt;index&gt;", or a parentless "_Button_&lt;index&gt;" is made for an
        ''' empty list.
        ''' </summary>
        Public Shared Function LoadCtl_Button(sl As SortedList(Of Integer, Button), index As Integer) As Button

            Dim m As Button
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New Button
                    m.Name = "_Button_" & index
                Else
                    Dim sourceKey As Button = sl.First.Value
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_Button(sl.First.Value)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_Button　Error")
            End Try
        End Function

        ''' <summary>
        ''' Same pattern for radio buttons; because Clone_RadioButton adds the copy to the
        ''' template's container, the new button joins the same mutually exclusive group as its
        ''' siblings.
        ''' </summary>
        Public Shared Function LoadCtl_RadioButton(sl As SortedList(Of Integer, VB6ExRadioButton), index As Integer) As VB6ExRadioButton

            Dim m As VB6ExRadioButton
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New VB6ExRadioButton
                    m.Name = "_RadioButton_" & index
                Else
                    Dim sourceKey As VB6ExRadioButton = sl.First.Value
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_RadioButton(sl.First.Value)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_RadioButton　Error")
            End Try
        End Function

        ''' <summary>
        ''' Same pattern for VB6ExCheckBox lists; the overload below is chosen instead when the list
        ''' holds plain CheckBox controls.
        ''' </summary>
        Public Shared Function LoadCtl_CheckBox(sl As SortedList(Of Integer, VB6ExCheckBox), index As Integer) As VB6ExCheckBox

            Dim m As VB6ExCheckBox
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New VB6ExCheckBox
                    m.Name = "_CheckBox_" & index
                Else
                    Dim sourceKey As VB6ExCheckBox = sl.First.Value
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_CheckBox(sl.First.Value)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_RadioButton　Error")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Plain CheckBox version of the same pattern, picked by the list's element type.
        ''' </summary>
        Public Shared Function LoadCtl_CheckBox(sl As SortedList(Of Integer, CheckBox), index As Integer) As CheckBox

            Dim m As CheckBox
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New CheckBox
                    m.Name = "_CheckBox_" & index
                Else
                    Dim sourceKey As CheckBox = sl.First.Value
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_CheckBox(sl.First.Value)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_RadioButton　Error")
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Same pattern for TextBox arrays, copying through Clone_Text.
        ''' </summary>
        Public Shared Function LoadCtl_Text(sl As SortedList(Of Integer, TextBox), index As Integer) As TextBox

            Dim m As TextBox
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New TextBox
                    m.Name = "_Text_" & index
                Else
                    Dim sourceKey As TextBox = sl.First.Value
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_Text(sl.First.Value)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_Text　Error")
            End Try
        End Function

        ''' <summary>
        ''' Same pattern for TabPage arrays; the copy from Clone_Tabpage is appended to the
        ''' template's TabControl.
        ''' </summary>
        Public Shared Function LoadCtl_Tabpage(sl As SortedList(Of Integer, TabPage), index As Integer) As TabPage

            Dim m As TabPage
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New TabPage
                    m.Name = "_TabPage_" & index
                Else
                    Dim sourceKey As TabPage = sl.First.Value
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_Tabpage(sl.First.Value)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_TabPage　Error")
            End Try
        End Function

        ''' <summary>
        ''' con is passed to Clone_TreeView and becomes the copy's parentForm_UserControl; a tree
        ''' created for an empty list does not receive con.
        ''' </summary>
        Public Shared Function LoadCtl_TreeView(con As ContainerControl, sl As SortedList(Of Integer, VB6TreeView), index As Integer) As VB6TreeView

            Dim m As TreeView
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New VB6TreeView
                    m.Name = "_TV_" & index
                Else
                    Dim sourceKey As VB6TreeView = sl.First.Value
                    Dim instance As VB6Function = New VB6Function
                    m = instance.Clone_TreeView(con, sl.First.Value)
                    namePart = sourceKey.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_TreeView　Error")
            End Try
        End Function
#Region "コントロールクローン"
        ''' <summary>
        ''' Builds a new TextBox with the original's bounds, anchoring, docking, margin, text,
        ''' alignment, colours, border and font. Event handlers, Tag, Visible, Enabled, TabIndex and
        ''' any other property not assigned below keep the new control's defaults.
        ''' </summary>
        Friend Function Clone_Text(original As System.Windows.Forms.TextBox) As System.Windows.Forms.TextBox

            Dim copy As New System.Windows.Forms.TextBox
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.Text = original.Text
            copy.AutoSize = original.AutoSize
            copy.BackColor = original.BackColor
            copy.ForeColor = original.ForeColor
            copy.TextAlign = original.TextAlign
            copy.BorderStyle = original.BorderStyle
            copy.Font = original.Font

            ' The copy joins the original's container at the same Left and Top, so it covers the
            ' original until the caller moves it; without a parent it is returned unattached.
            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function

        ''' <summary>
        ''' Like Clone_Text for trees, but it also stores con in parentForm_UserControl, copies
        ''' HideSelection and turns AllowDrop on whatever the original's setting.
        ''' </summary>
        Friend Function Clone_TreeView(con As ContainerControl, original As VB6TreeView) As VB6TreeView

            Dim copy As New VB6TreeView
            copy.parentForm_UserControl = con
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.HideSelection = original.HideSelection
            copy.AllowDrop = True

            ' all nodes and its contents are deep copied.
            For Each TN As Object In original.Nodes
                ' TN is declared Object, so Clone is late-bound; TreeNode.Clone copies a node with
                ' its child nodes, so the whole tree is duplicated and the two trees share no
                ' TreeNode objects.
                copy.Nodes.Add(TN.Clone())
            Next

            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function

        ''' <summary>
        ''' Copies geometry and caption only; a page's parent is its TabControl, so the Add below
        ''' appends the copy as the last tab, and controls on the original page are not copied.
        ''' </summary>
        Friend Function Clone_Tabpage(original As System.Windows.Forms.TabPage) As System.Windows.Forms.TabPage

            Dim copy As New System.Windows.Forms.TabPage
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.Text = original.Text

            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function


        ''' <summary>
        ''' Adds BorderStyle and FlatStyle to the properties Clone_Text carries over; the copy is
        ''' placed over the original in the same container.
        ''' </summary>
        Friend Function Clone_Label(original As VB6ExLabel) As VB6ExLabel

            Dim copy As New VB6ExLabel
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.Text = original.Text
            copy.AutoSize = original.AutoSize
            copy.BackColor = original.BackColor
            copy.ForeColor = original.ForeColor
            copy.TextAlign = original.TextAlign
            copy.BorderStyle = original.BorderStyle
            copy.FlatStyle = original.FlatStyle
            copy.Font = original.Font

            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function
        ''' <summary>
        ''' Copies layout, text, alignment, colours, FlatStyle and font; click handlers are not
        ''' carried over, so the caller must wire them.
        ''' </summary>
        Friend Function Clone_Button(original As System.Windows.Forms.Button) As System.Windows.Forms.Button

            Dim copy As New System.Windows.Forms.Button
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.Text = original.Text
            copy.AutoSize = original.AutoSize
            copy.BackColor = original.BackColor
            copy.ForeColor = original.ForeColor
            copy.TextAlign = original.TextAlign
            copy.FlatStyle = original.FlatStyle
            copy.Font = original.Font

            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function

        ''' <summary>
        ''' Copies the same set as Clone_Button; the Checked state is not copied, so the copy starts
        ''' unchecked.
        ''' </summary>
        Friend Function Clone_CheckBox(original As VB6ExCheckBox) As VB6ExCheckBox

            Dim copy As New VB6ExCheckBox
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.Text = original.Text
            copy.AutoSize = original.AutoSize
            copy.BackColor = original.BackColor
            copy.ForeColor = original.ForeColor
            copy.TextAlign = original.TextAlign
            copy.FlatStyle = original.FlatStyle
            copy.Font = original.Font

            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function

        ''' <summary>
        ''' Plain CheckBox counterpart of the VB6ExCheckBox clone with the same property list.
        ''' </summary>
        Friend Function Clone_CheckBox(original As CheckBox) As CheckBox

            Dim copy As New CheckBox
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.Text = original.Text
            copy.AutoSize = original.AutoSize
            copy.BackColor = original.BackColor
            copy.ForeColor = original.ForeColor
            copy.TextAlign = original.TextAlign
            copy.FlatStyle = original.FlatStyle
            copy.Font = original.Font

            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function

        ''' <summary>
        ''' Copies the same set as Clone_CheckBox; the copy starts unchecked whatever the original's
        ''' state.
        ''' </summary>
        Friend Function Clone_RadioButton(original As VB6ExRadioButton) As VB6ExRadioButton

            Dim copy As New VB6ExRadioButton
            copy.Left = original.Left
            copy.Top = original.Top
            copy.Width = original.Width
            copy.Height = original.Height
            copy.Anchor = original.Anchor
            copy.Margin = original.Margin
            copy.Dock = original.Dock
            copy.Text = original.Text
            copy.AutoSize = original.AutoSize
            copy.BackColor = original.BackColor
            copy.ForeColor = original.ForeColor
            copy.TextAlign = original.TextAlign
            copy.FlatStyle = original.FlatStyle
            copy.Font = original.Font

            If original.Parent IsNot Nothing Then
                original.Parent.Controls.Add(copy)
            End If
            Return copy
        End Function

        ''' <summary>
        ''' Builds a combo box array element without a Clone_ method: the copy takes the lowest-key
        ''' element's position, size and items, but it is never added to a parent, even when the
        ''' template has one, so the caller must place it. Style, font and selection are not copied.
        ''' An exception shows a message and returns Nothing.
        ''' </summary>
        Public Shared Function LoadCtl_ComboBox(sl As SortedList(Of Integer, VB6ExComboBox), index As Integer) As ComboBox

            Dim m As ComboBox
            Dim namePart() As String
            Try
                If sl.IndexOfKey(index) > -1 Then
                    Return sl(index)
                End If
                If sl.Count < 1 Then
                    m = New VB6ExComboBox()
                    m.Name = "_cmb_" & index
                Else
                    Dim original As ComboBox = sl.First.Value
                    m = New VB6ExComboBox()
                    m.Left = original.Left
                    m.Top = original.Top
                    m.Width = original.Width
                    m.Height = original.Height

                    ' When the first item is a KeyValuePair(Of Integer, ComboBox), every item is
                    ' read as such a pair and only its Value is added; otherwise the item objects
                    ' themselves are added, so both lists reference the same objects.
                    If original.Items.Count > 0 Then
                        If TypeOf original.Items(0) Is KeyValuePair(Of Integer, ComboBox) Then
                            For Each dr In original.Items
                                Dim kv As KeyValuePair(Of Integer, ComboBox) = dr
                                m.Items.Add(kv.Value)
                            Next
                        Else
                            For Each dr In original.Items
                                m.Items.Add(dr)
                            Next
                        End If
                    End If
                    namePart = original.Name.Split("_")
                    m.Name = "_" & namePart(1) & "_" & index
                End If
                sl.Add(index, m)
                Return sl(index)

            Catch ex As Exception
                MessageBox.Show("LoadCtl_ComboBox　Error")
            End Try

        End Function
#End Region
#End Region
#Region "辞書関連"

        ''' <summary>
        ''' System.Collections.Specialized.OrderedDictionary を Scripting.Dictionary に変換する
        ''' </summary>
        ''' <param name="dicWork"></param>
        ''' <returns>変換結果の Scripting.Dictionary</returns>
        Public Shared Function OrderedDictionary_To_ScriptingDictionary(dicWork As System.Collections.Specialized.OrderedDictionary) As Scripting.Dictionary

            ' パラメータのチェック
            If dicWork Is Nothing Then
                ' 何もしない
                Return Nothing
            End If

            ' Entries are copied in the OrderedDictionary's order; values that are themselves
            ' OrderedDictionary are converted recursively so every nested level becomes a
            ' Scripting.Dictionary, while other values are stored unchanged.
            Dim sdicWork As Scripting.Dictionary = New Scripting.Dictionary

            ' System.Collections.Specialized.OrderedDictionary を Scripting.Dictionary に変換
            For Each dr As DictionaryEntry In dicWork

                If TypeOf (dr.Value) Is System.Collections.Specialized.OrderedDictionary Then
                    sdicWork.Add(dr.Key, OrderedDictionary_To_ScriptingDictionary(dr.Value))
                Else
                    sdicWork.Add(dr.Key, dr.Value)
                End If

            Next

            Return sdicWork
        End Function
        ''' <summary>
        ''' For Each over a Scripting.Dictionary yields its keys. OrderedDictionary values are
        ''' converted through the overload above (chosen late-bound at run time), while nested
        ''' Scripting.Dictionary values are not descended into.
        ''' </summary>
        Public Shared Function OrderedDictionary_To_ScriptingDictionary(dicWork As Scripting.Dictionary) As Scripting.Dictionary

            ' パラメータのチェック
            If dicWork Is Nothing Then
                ' 何もしない
                Return Nothing
            End If

            Dim sdicWork As Scripting.Dictionary = New Scripting.Dictionary

            ' 値が System.Collections.Specialized.OrderedDictionary の場合は Scripting.Dictionary に変換
            For Each key In dicWork
                If TypeOf (dicWork(key)) Is System.Collections.Specialized.OrderedDictionary Then
                    sdicWork.Add(key, OrderedDictionary_To_ScriptingDictionary(dicWork(key)))
                Else
                    sdicWork.Add(key, dicWork(key))
                End If

            Next

            Return sdicWork
        End Function

        ''' <summary>
        ''' System.Collections.Generic.Dictionary をScripting.Dictionaryに変換する
        ''' </summary>
        ''' <param name="dicWork"></param>
        ''' <returns></returns>
        Public Shared Function GenericDictionary_To_ScriptingDictionary(dicWork As Dictionary(Of String, Object)) As Scripting.Dictionary

            ' パラメータのチェック
            If dicWork Is Nothing Then
                ' 何もしない
                Return Nothing
            End If

            ' A one-level copy: keys and values are added as they are, and nested dictionaries are
            ' not converted.
            Dim sdicWork As Scripting.Dictionary = New Scripting.Dictionary

            ' System.Collections.Generic.Dictionary をScripting.Dictionary に変換
            For Each kvp In dicWork
                sdicWork.Add(kvp.Key, kvp.Value)
            Next

            Return sdicWork
        End Function

        ''' <summary>
        ''' Scripting.Dictionary を System.Collections.Specialized.OrderedDictionary に変換する
        ''' </summary>
        ''' <param name="sdicPrm"></param>
        ''' <returns></returns>
        Public Shared Function ScriptingDictionary_To_OrderedDictionary(sdicPrm As Scripting.Dictionary) As System.Collections.Specialized.OrderedDictionary

            ' パラメータのチェック
            If sdicPrm Is Nothing Then
                ' 何もしない
                Return Nothing
            End If

            ' Under Option Strict Off each key is converted to String, so the source is expected
            ' to hold text keys; values, including nested Scripting.Dictionary values, are copied
            ' unconverted, in the source's enumeration order.
            Dim dicWork As System.Collections.Specialized.OrderedDictionary = New System.Collections.Specialized.OrderedDictionary

            ' Scripting.Dictionary を System.Collections.Specialized.OrderedDictionary に変換
            For Each sKey As String In sdicPrm
                dicWork.Add(sKey, sdicPrm.Item(sKey))
            Next

            Return dicWork
        End Function

        ''' <summary>
        ''' Scripting.DictionaryをSystem.Collections.Generic.Dictionary(Of String, Object)に変換する
        ''' </summary>
        ''' <param name="sdicPrm"></param>
        ''' <returns></returns>
        Public Shared Function ScriptingDictionary_To_GenericDictionary(sdicPrm As Scripting.Dictionary) As Dictionary(Of String, Object)

            ' パラメータのチェック
            If sdicPrm Is Nothing Then
                ' 何もしない
                Return Nothing
            End If

            ' Dictionary.Add throws if two source keys convert to the same text; values are copied
            ' without converting nested dictionaries.
            Dim dicWork As Dictionary(Of String, Object) = New Dictionary(Of String, Object)

            ' Scripting.Dictionary を System.Collections.Generic.Dictionary に変換
            For Each sKey As String In sdicPrm
                dicWork.Add(sKey, sdicPrm.Item(sKey))
            Next

            Return dicWork
        End Function

        ''' <summary>
        ''' System.Collections.Generic.Dictionaryの値をString型で返す
        ''' </summary>
        ''' <param name="gdicPrm"></param>
        ''' <param name="key"></param>
        ''' <returns></returns>
        Public Shared Function getGenericDictionary_Value_String(gdicPrm As Dictionary(Of String, Object), key As String) As String
            ' A missing key returns Nothing instead of throwing; a present value is converted to
            ' String implicitly, so the Integer 12 becomes "12". gdicPrm must not be Nothing.
            If gdicPrm.ContainsKey(key) Then
                Return gdicPrm(key)
            Else
                Return Nothing
            End If
        End Function
        ''' <summary>
        ''' System.Collections.Generic.SortedDictionaryの値をString型で返す
        ''' </summary>
        ''' <param name="sodicPrm"></param>
        ''' <param name="key"></param>
        ''' <returns></returns>
        Public Shared Function getGenericDictionary_Value_String(sodicPrm As SortedDictionary(Of String, Object), key As String) As String
            ' Same lookup for a SortedDictionary: Nothing for a missing key, otherwise the value
            ' converted to String.
            If sodicPrm.ContainsKey(key) Then
                Return sodicPrm(key)
            Else
                Return Nothing
            End If
        End Function


        ''' <summary>
        ''' SortedDictionaryの該当インデックスを更新する
        ''' </summary>
        ''' <param name="sodicPrm"></param>
        ''' <param name="index"></param>
        ''' <param name="value"></param>
        ''' <returns></returns>
        Public Shared Function update_SortedDictionary_Index(sodicPrm As SortedDictionary(Of String, Object), index As String, value As Object) As Boolean
            ' index is a position in sorted key order: with keys "a", "b", "c", index "1" replaces
            ' the value under "b". The String is compared with the Integer counter under Option
            ' Strict Off, so it must be numeric text; a position outside 0 to Count-1 changes
            ' nothing, and True is returned in every case.
            Dim iCntLength As Integer = sodicPrm.Keys.Count - 1
            Dim iCnt As Integer

            For iCnt = 0 To iCntLength
                If iCnt = index Then
                    sodicPrm(sodicPrm.Keys.ElementAtOrDefault(iCnt)) = value
                    Exit For
                End If
            Next


            Return True

        End Function

#End Region
#Region "文字列操作"
        Public Shared Function LenB(st_Value As String) As Integer

            ' Counts Shift_JIS bytes: half-width characters take 1 and full-width Japanese
            ' characters 2, so "あa" gives 3.
            LenB = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(st_Value)

            Return LenB

        End Function

        ''' <summary>
        ''' Counts bytes as UTF-16, 2 per character, not as the Shift_JIS counts used by LenB,
        ''' RightB and MidB, and returns the leading characters that fit in i_Length bytes.
        ''' </summary>
        Public Shared Function LeftB(st_Value As String, i_Length As Integer) As String

            Dim st_Return As String = ""
            Dim i_ByteCount As Integer = 0
            Dim i_LeftByteCount As Integer = i_Length

            If st_Value.Length = 0 Then
                Return ""
            Else

                i_ByteCount = System.Text.Encoding.Unicode.GetByteCount(st_Value)
                If i_ByteCount < i_LeftByteCount Then
                    i_LeftByteCount = i_ByteCount
                End If
                ' A request larger than the string is clipped to its size first, then an odd count
                ' is rounded down so no half character is decoded: "ABC" with i_Length 5 takes 4
                ' bytes and returns "AB".
                i_LeftByteCount -= i_LeftByteCount Mod 2


                Dim byData() As Byte = System.Text.Encoding.Unicode.GetBytes(st_Value)
                st_Return = New String(System.Text.Encoding.Unicode.GetChars(byData, 0, i_LeftByteCount))

            End If

            Return st_Return

        End Function

        ''' <summary>
        ''' Takes the last i_Length Shift_JIS bytes and decodes them back to text.
        ''' </summary>
        Public Shared Function RightB(st_Value As String, i_Length As Integer) As String

            Dim st_Return As String = ""
            Dim i_ByteCount As Integer = 0
            Dim i_StartKeta As Integer = 0
            Dim i_RightByteCount As Integer = i_Length

            If st_Value.Length = 0 Then
                Return ""
            Else

                i_ByteCount = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(st_Value)

                ' A request at or above the total returns the whole string; otherwise decoding
                ' starts at total minus i_Length: "あいA" is 5 bytes, so i_Length 3 starts at byte 2
                ' and returns "いA".
                If i_ByteCount < i_RightByteCount Then
                    i_RightByteCount = i_ByteCount
                Else
                    i_StartKeta = i_ByteCount - i_RightByteCount
                End If

                Dim byData() As Byte = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(st_Value)
                st_Return = New String(System.Text.Encoding.GetEncoding("Shift_JIS").GetChars(byData, i_StartKeta, i_RightByteCount))
            End If

            Return st_Return

        End Function

        ''' <summary>
        ''' i_Start is 1-based and counted in Shift_JIS bytes; i_Length 0, which is also the default
        ''' because Nothing is 0 for an Integer, means through the end. "abcde" from 2 with no
        ''' length gives "bcde", and a start past the byte count gives "".
        ''' </summary>
        Public Shared Function MidB(st_Value As String, i_Start As Integer, Optional i_Length As Integer = Nothing) As String

            Dim st_Return As String = ""
            Dim i_ByteCount As Integer = 0
            Dim i_StartKeta As Integer = i_Start - 1
            Dim i_RightByteCount As Integer = i_Length

            If st_Value.Length = 0 Then
                Return ""
            Else

                i_ByteCount = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(st_Value)

                If i_Length = 0 Then
                    i_RightByteCount = i_ByteCount - i_StartKeta
                End If

                If i_ByteCount < i_Start Then
                    st_Return = ""

                Else
                    ' The end position i_StartKeta + i_Length is clipped to the total: "abcde"
                    ' from 4 with length 5 keeps the 2 remaining bytes and returns "de".
                    If i_ByteCount < i_Length + i_StartKeta Then
                        i_RightByteCount = i_ByteCount - i_StartKeta
                    End If

                    Dim byData() As Byte = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(st_Value)
                    st_Return = New String(System.Text.Encoding.GetEncoding("Shift_JIS").GetChars(byData, i_StartKeta, i_RightByteCount))
                End If

            End If

            Return st_Return

        End Function
#End Region
        ''' <summary>
        ''' DBNullチェック
        ''' </summary>
        ''' <param name="Value"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' オブジェクトの中身が空白のDB値とし判定し results = true
        ''' </remarks>
        Public Shared Function checkDBNull(ByVal Value As Object) As Boolean

            ' DBNull, the minimum Date (an unassigned Date) and "" count as empty; every other
            ' value, including Nothing and a numeric 0, gives False.
            If (IsDBNull(Value)) Then
                Return True
            End If

            Select Case True
                Case (TypeOf Value Is DateTime)
                    If (Value = #12:00:00 AM#) Then
                        Return True
                    Else
                        Return False
                    End If
                Case (TypeOf Value Is String)
                    If (Value = "") Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else
                    Return False
            End Select
        End Function

    End Class
End Namespace
