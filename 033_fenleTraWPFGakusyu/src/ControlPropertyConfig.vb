''' <summary>
''' Holds one stored setting for a control property and turns its text into a typed value through
''' GetValue. The setting is identified by form name, mode, control name, two indexes and property
''' name. The one-argument GetValue passes the record's own ValueTypeName to the two-argument
''' version, which picks a conversion by the lowercased type name. A missing SetteiValue always
''' yields the caller's default, and numeric, date and boolean text that fails to parse also falls
''' back to it. Sort direction and window state instead map unknown text to fixed enum values, and
''' visibility keeps the default only when it is itself a Visibility.
''' </summary>
Public Class ControlPropertyConfig
    Public Property FormName As String
    Public Property Mode As String
    Public Property ControlName As String
    Public Property ControlIndex1 As Integer
    Public Property ControlIndex2 As Integer
    Public Property ControlTypeName As String
    Public Property ControlPropertyName As String
    Public Property ValueTypeName As String
    Public Property SetteiValue As String
    Public Property Yobi01 As String
    Public Property IsSonota As Boolean


    ''' <summary>
    ''' Converts SetteiValue to the type named by strValueType, compared without regard to case.
    ''' strValueType must not be Nothing once SetteiValue is set, because ToLower is called on it.
    ''' </summary>
    Public Function GetValue(objDefaultValue As Object, strValueType As String) As Object
        Dim rtn As Object
        ' A missing stored value short-circuits every type branch, so the inner Nothing checks
        ' below are never reached with Nothing.
        If SetteiValue Is Nothing Then
            rtn = objDefaultValue
        Else
            Select Case strValueType.ToLower
                ' Text outside the Int32 range, such as "3000000000", fails to parse here and
                ' returns the default, though the same text would succeed under "long".
                Case "integer", "int32"
                    Dim intreturn As Integer
                    If Not Integer.TryParse(SetteiValue, intreturn) Then
                        rtn = objDefaultValue
                    Else
                        rtn = intreturn
                    End If
                Case "long", "int64"
                    Dim longreturn As Long
                    If Not Long.TryParse(SetteiValue, longreturn) Then
                        rtn = objDefaultValue
                    Else
                        rtn = longreturn
                    End If
                ' Double, Single, Decimal and Date parsing use the current culture, so decimal
                ' separators and date order follow the thread's settings.
                Case "double"
                    Dim dblreturn As Double
                    If Not Double.TryParse(SetteiValue, dblreturn) Then
                        rtn = objDefaultValue
                    Else
                        rtn = dblreturn
                    End If
                Case "single"
                    Dim sngreturn As Single
                    If Not Single.TryParse(SetteiValue, sngreturn) Then
                        rtn = objDefaultValue
                    Else
                        rtn = sngreturn
                    End If
                Case "decimal"
                    Dim decimalreturn As Decimal
                    If Not Decimal.TryParse(SetteiValue, decimalreturn) Then
                        rtn = objDefaultValue
                    Else
                        rtn = decimalreturn
                    End If
                Case "date"
                    Dim datereturn As Date
                    If Not Date.TryParse(SetteiValue, datereturn) Then
                        rtn = objDefaultValue
                    Else
                        rtn = datereturn
                    End If
                ' Boolean.TryParse accepts only "True" or "False" in any case, so "1" or "yes"
                ' returns the default.
                Case "boolean"
                    Dim boolreturn As Boolean
                    If Not Boolean.TryParse(SetteiValue, boolreturn) Then
                        rtn = objDefaultValue
                    Else
                        rtn = boolreturn
                    End If
                ' Accepts either the member name or its numeric code: "0" is Visible, "1" Hidden
                ' and "2" Collapsed, matching the enum's own values.
                Case "visibility"
                    Dim visibilityreturn As System.Windows.Visibility
                    Select Case SetteiValue.ToLower
                        Case "visible", "0"
                            visibilityreturn = System.Windows.Visibility.Visible
                        Case "2", "collapsed"
                            visibilityreturn = System.Windows.Visibility.Collapsed
                        Case "1", "hidden"
                            visibilityreturn = System.Windows.Visibility.Hidden
                        ' Unrecognised text keeps the caller's default only when it is already a
                        ' Visibility; Nothing or a default of any other type gives Visible.
                        Case Else
                            If objDefaultValue Is Nothing Then
                                visibilityreturn = System.Windows.Visibility.Visible
                            ElseIf Not TypeOf objDefaultValue Is System.Windows.Visibility Then
                                visibilityreturn = System.Windows.Visibility.Visible
                            Else
                                visibilityreturn = CType(objDefaultValue, System.Windows.Visibility)
                            End If
                    End Select

                    rtn = visibilityreturn

                ' Unrecognised text, including an empty string, gives Ascending and ignores
                ' objDefaultValue.
                Case "sortdirection"
                    Dim sortdirectionreturn As System.ComponentModel.ListSortDirection
                    Select Case SetteiValue.ToLower
                        Case "0", "asc", "asecnding", "ascending"
                            sortdirectionreturn = System.ComponentModel.ListSortDirection.Ascending
                        Case "1", "desc", "desecnding", "descending"
                            sortdirectionreturn = System.ComponentModel.ListSortDirection.Descending
                        Case Else
                            sortdirectionreturn = System.ComponentModel.ListSortDirection.Ascending
                    End Select
                    rtn = sortdirectionreturn

                Case "string"
                    If SetteiValue Is Nothing Then
                        rtn = objDefaultValue
                    Else
                        rtn = SetteiValue
                    End If

                Case "windowstate"
                    If SetteiValue Is Nothing Then
                        rtn = objDefaultValue
                    Else
                        Dim windowstatereturn As Object
                        Dim windowstatename As System.Windows.WindowState
                        ' Enum.TryParse ignores case and also accepts numeric text. A number that
                        ' names no member, such as "7", parses but falls to Case Else and becomes
                        ' Normal, as does text that cannot be parsed.
                        Select Case If([Enum].TryParse(SetteiValue, True, windowstatename), windowstatename, System.Windows.WindowState.Normal)
                            Case System.Windows.WindowState.Maximized
                                windowstatereturn = System.Windows.WindowState.Maximized
                            Case System.Windows.WindowState.Minimized
                                windowstatereturn = System.Windows.WindowState.Minimized
                            Case Else
                                windowstatereturn = System.Windows.WindowState.Normal
                        End Select
                        rtn = windowstatereturn
                    End If
                ' An unknown type name returns the raw text without conversion.
                Case Else
                    If SetteiValue Is Nothing Then
                        rtn = objDefaultValue
                    Else
                        rtn = SetteiValue
                    End If
            End Select
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' Uses the record's ValueTypeName, which must not be Nothing, since ToLower is called on it.
    ''' </summary>
    Public Function GetValue(objDefaultValue As Object) As Object
        Return GetValue(objDefaultValue, ValueTypeName.ToLower)
    End Function


End Class
