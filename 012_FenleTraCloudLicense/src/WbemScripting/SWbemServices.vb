Namespace WbemScripting
    ''' <summary>The WMI scripting library's SWbemServices, reached through its ISWbemServices interface.</summary>
    <System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("76A6415C-CB41-11D1-8B02-00600806D9B6")>
    Public Interface SWbemServices
        Inherits ISWbemServices
    End Interface

    ''' <summary>The WMI scripting library's SWbemObjectSet: the objects a query returns.</summary>
    <System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.GuidAttribute("76A6415F-CB41-11D1-8B02-00600806D9B6"),
     System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)>
    Public Interface SWbemObjectSet
        Inherits IEnumerable
    End Interface
End Namespace
