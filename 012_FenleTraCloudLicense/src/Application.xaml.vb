' Exposes metadata of the assembly that contains this code, such as title and version, through a
' read-only Info property.
Namespace FenleTra.CloudLicense
Public Class Application

    <System.Diagnostics.DebuggerHidden()>
    Friend ReadOnly Property Info() As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        Get
            Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
        End Get
    End Property

End Class
End Namespace
