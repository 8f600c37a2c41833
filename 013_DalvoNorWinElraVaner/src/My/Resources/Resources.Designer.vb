Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DalvoNor.Win.ElraVaner.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property DobokuMaster_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("DobokuMaster_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Pyramid_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Pyramid_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property PyramidNEO_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("PyramidNEO_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _10_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_10_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property KentikuMaster_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("KentikuMaster_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Pyramid2_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Pyramid2_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property DobokuMasterGyoumuItaku_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("DobokuMasterGyoumuItaku_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property DobokuMaster10_32px() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("DobokuMaster10_32px", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
