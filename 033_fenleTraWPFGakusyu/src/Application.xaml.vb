' Exposes metadata of the executing assembly, building a new AssemblyInfo object on every read.
Partial Public Class Application

    <DebuggerHidden()>
    Friend ReadOnly Property Info As ApplicationServices.AssemblyInfo
        Get
            Return New ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
        End Get
    End Property

End Class
