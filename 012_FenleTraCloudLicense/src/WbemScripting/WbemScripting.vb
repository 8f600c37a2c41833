' Declares managed views of two WMI scripting COM interfaces so code can call them early-bound: a
' locator whose ConnectServer returns a services object, and that services object's ExecQuery,
' which runs a query and returns a result set. A caller has to connect first and then query
' through the returned object. ComImport with TypeIdentifier matches each declaration to the COM
' interface whose GUID it carries, so the GUIDs must stay exactly as written.
Namespace WbemScripting
    <System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeIdentifierAttribute(), System.Runtime.InteropServices.GuidAttribute("76A6415B-CB41-11D1-8B02-00600806D9B6")>
    Public Interface ISWbemLocator

        ''' <summary>
        ''' Each parameter is marshaled in only, with strings passed as BSTRs. When strServer is
        ''' omitted, "." is sent, which WMI takes to mean the local computer. iSecurityFlags
        ''' defaults to 0, and the named-value set is marshaled as an IDispatch.
        ''' </summary>
        <System.Runtime.InteropServices.DispIdAttribute(1)> 'メソッドに毎にDispIdを設定
        Function ConnectServer(   'メソッド名
                <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> Optional ByVal strServer As String = ".",    'パラメータ名と規定値（規定値がない場合はOptionalを指定しない）
                <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> Optional ByVal strNamespace As String = "",
                <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> Optional ByVal strUser As String = "",
                <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> Optional ByVal strPassword As String = "",
                <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> Optional ByVal strLocale As String = "",
                <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> Optional ByVal strAuthority As String = "",
                <System.Runtime.InteropServices.In()> Optional ByVal iSecurityFlags As Integer = 0,
                <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Optional ByVal objWbemNamedValueSet As Object = Nothing) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)> SWbemServices  '戻り値

    End Interface
    <System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeIdentifierAttribute(), System.Runtime.InteropServices.GuidAttribute("76A6415C-CB41-11D1-8B02-00600806D9B6")>
    Public Interface ISWbemServices

        ''' <summary>
        ''' When the caller omits them, ExecQuery sends "WQL" as the query language and 16 as
        ''' iFlags. The query text goes over as a BSTR, and the result set comes back as an
        ''' interface pointer.
        ''' </summary>
        <System.Runtime.InteropServices.DispIdAttribute(9)> 'メソッドに毎にDispIdを設定
        Function ExecQuery(   'メソッド名
                         <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal strQuery As String,    'パラメータ名と規定値（規定値がない場合はOptionalを指定しない）
                         <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> Optional ByVal strQueryLanguage As String = "WQL",
                         <System.Runtime.InteropServices.In()> Optional ByVal iFlags As Integer = 16,
                         <System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Optional ByVal objWbemNamedValueSet As Object = Nothing) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)> SWbemObjectSet  '戻り値

    End Interface
End Namespace
