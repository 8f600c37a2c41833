Imports System.Web.Script.Serialization

''' <summary>
''' Helpers over the settings dictionaries (Dictionary(Of String, Object), nested). dicserialize
''' writes a dictionary as JSON text and dicserializeReverce reads it back, nested dictionaries
''' coming back as Dictionary(Of String, Object).
''' </summary>
Public Class Dictionary

    ''' <summary>
    ''' 値取得　キーが無い、又は値が Nothing の時は既定値を返す
    ''' </summary>
    Public Function ValueGet(ByVal dic As IDictionary, ByVal strKey As String, Optional ByVal defaultValue As Object = Nothing) As Object
        ' A Nothing dictionary, a missing key and a stored Nothing all give defaultValue; a stored
        ' DBNull is not Nothing and is returned as it is.
        If dic Is Nothing OrElse Not dic.Contains(strKey) OrElse dic(strKey) Is Nothing Then Return defaultValue
        Return dic(strKey)
    End Function

    ''' <summary>
    ''' 値取得　型変換できない時も既定値を返す
    ''' </summary>
    Public Function ValueGet(ByVal dic As IDictionary, ByVal strKey As String, ByVal valueType As Type, ByVal defaultValue As Object) As Object
        Try
            ' A missing key makes the default itself go through ChangeType; any conversion
            ' exception returns defaultValue unconverted.
            Return System.Convert.ChangeType(ValueGet(dic, strKey, defaultValue), valueType)
        Catch ex As Exception
            Return defaultValue
        End Try
    End Function

    ''' <summary>
    ''' 階層キー（"親,子" 又は "親[,]子"）で値を取得する。途中の階層が直列化文字列の時は復元して辿る
    ''' </summary>
    Public Function valueGet2(ByVal dic As Object, ByVal strKeys As String, Optional ByVal defaultValue As Object = "") As Object
        Dim value As Object = dic
        ' "[,]" is first turned into ",", so "a,b" and "a[,]b" both look up key a and then key b.
        For Each strKey In Split(Replace(strKeys, "[,]", ","), ",")
            ' A level stored as serialized text is parsed into a new dictionary before the next
            ' key is looked up; text that fails to parse ends the walk with defaultValue, and
            ' blank text parses to an empty dictionary.
            If TypeOf value Is String Then
                Dim dicSub As New Dictionary(Of String, Object)
                If Not dicserializeReverce(0, dicSub, value) Then Return defaultValue
                value = dicSub
            End If
            ' A value that is not a dictionary, including Nothing from a missing key at an earlier
            ' level, stops the walk with defaultValue; for example, "a,b" where a holds a number.
            If Not TypeOf value Is IDictionary Then Return defaultValue
            value = ValueGet(value, strKey, Nothing)
        Next
        If value Is Nothing Then Return defaultValue
        Return value
    End Function

    ''' <summary>
    ''' 値設定　キーが無い時は追加する
    ''' </summary>
    Public Sub ValueSet(ByVal dic As IDictionary, ByVal strKey As String, ByVal value As Object)
        ' Assigning through the indexer replaces an existing value and adds a missing key.
        dic(strKey) = value
    End Sub

    ''' <summary>
    ''' src の項目を dic にコピーする。入れ子の Dictionary(Of String, Object) は複製する
    ''' </summary>
    Public Sub dicCopy(ByVal dic As IDictionary, ByVal src As IDictionary)
        For Each key In src.Keys
            ' Only Dictionary(Of String, Object) values are copied level by level; any other
            ' reference value, such as a list, is assigned, so dic and src refer to the same
            ' object.
            If TypeOf src(key) Is Dictionary(Of String, Object) Then
                Dim dicSub As New Dictionary(Of String, Object)
                dicCopy(dicSub, src(key))
                dic(key) = dicSub
            Else
                dic(key) = src(key)
            End If
        Next
    End Sub

    ''' <summary>
    ''' strCheckKeys（カンマ区切り）のキーが全て有るか。無いキーは strMsg にカンマ区切りで返す
    ''' </summary>
    Public Function KeysExistCheck(ByVal dic As IDictionary, ByVal strCheckKeys As String, ByRef strMsg As String) As Boolean
        ' Names are checked exactly as written, without trimming; for keys "a,b,c" against a
        ' dictionary holding only b, strMsg becomes "a,c" and the result is False.
        strMsg = String.Join(",", Split(strCheckKeys, ",").Where(Function(k) Not dic.Contains(k)))
        Return strMsg = ""
    End Function

    ''' <summary>
    ''' 直列化　intLevel は dic の階層の深さ（0 = 最上位）で、文字列の形はどの階層でも同じ
    ''' </summary>
    Public Function dicserialize(ByVal intLevel As Integer, ByVal dic As IDictionary, ByRef strData As String) As Boolean
        Try
            ' intLevel is not read. MaxJsonLength is raised so large settings pass the
            ' serializer's length limit; on an exception the result is False and strData keeps its
            ' old value.
            strData = New JavaScriptSerializer With {.MaxJsonLength = Integer.MaxValue}.Serialize(dic)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 直列化文字列の復元　項目を dic に加える（同じキーは上書き）。空文字列は項目無し
    ''' </summary>
    Public Function dicserializeReverce(ByVal intLevel As Integer, ByVal dic As IDictionary, ByVal strData As String) As Boolean
        Try
            ' Blank or whitespace-only text counts as success and adds nothing.
            If String.IsNullOrWhiteSpace(strData) Then Return True
            ' DeserializeObject returns a JSON object as Dictionary(Of String, Object), so a
            ' top-level array or scalar fails the TryCast and gives False.
            Dim dicData = TryCast(New JavaScriptSerializer With {.MaxJsonLength = Integer.MaxValue}.DeserializeObject(strData), Dictionary(Of String, Object))
            If dicData Is Nothing Then Return False
            ' The parsed items are merged into dic, so keys already in dic that are absent from
            ' the text stay as they were.
            dicCopy(dic, dicData)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 区切り文字（階層・区分・辞書の接頭辞）を指定する直列化。JSON の文字列は区切り文字を使わないので、
    ''' どの指定でも同じ文字列になり、同じ指定の dicserializeReverce で復元できる
    ''' </summary>
    Public Function dicserialize(ByVal intLevel As Integer, ByVal dic As IDictionary, ByRef strData As String,
                                 ByVal strSeparator As String, ByVal strKubun As String, ByVal strDic As String) As Boolean
        ' The separator arguments are not used, so the output equals the three-argument
        ' overload's.
        Return dicserialize(intLevel, dic, strData)
    End Function

    Public Function dicserializeReverce(ByVal intLevel As Integer, ByVal dic As IDictionary, ByVal strData As String,
                                        ByVal strSeparator As String, ByVal strKubun As String, ByVal strDic As String) As Boolean
        Return dicserializeReverce(intLevel, dic, strData)
    End Function

    ''' <summary>
    ''' 直列化文字列 strData の中のキー strName の辞書を dic に復元する
    ''' </summary>
    Public Sub DicReverse(ByVal strName As String, ByVal strData As String, ByVal dic As IDictionary)
        Dim dicData As New Dictionary(Of String, Object)
        ' Only a dictionary stored under strName is copied; bad text, a missing key or a
        ' non-dictionary value leave dic unchanged.
        If dicserializeReverce(0, dicData, strData) AndAlso TypeOf ValueGet(dicData, strName, Nothing) Is IDictionary Then
            dicCopy(dic, dicData(strName))
        End If
    End Sub

    ''' <summary>
    ''' Scripting.Dictionary（VB6 から渡される物）をジェネリックの Dictionary にする
    ''' </summary>
    Public Function ConvertFromScriptingDictionary(ByVal sdic As Scripting.Dictionary) As Dictionary(Of String, Object)
        Dim dic As New Dictionary(Of String, Object)
        For Each key In sdic.Keys
            ' Keys are turned into text with CStr, so keys such as 1 and "1" collide and the later
            ' one in enumeration order wins.
            dic(CStr(key)) = sdic(key)
        Next
        Return dic
    End Function

    Public Function ConvertToScriptingDictionary(ByVal dic As Dictionary(Of String, Object)) As Scripting.Dictionary
        Dim sdic As New Scripting.Dictionary
        For Each kv In dic
            ' Values are stored as they are, so a nested Dictionary(Of String, Object) stays a
            ' generic dictionary inside the Scripting.Dictionary.
            sdic(kv.Key) = kv.Value
        Next
        Return sdic
    End Function

End Class
