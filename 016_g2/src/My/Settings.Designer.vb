Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings 自動保存機能"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADODB_ConnectionClass() As Global.ADODB.ConnectionClass
            Get
                Return CType(Me("ADODB_ConnectionClass"),Global.ADODB.ConnectionClass)
            End Get
            Set
                Me("ADODB_ConnectionClass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=|DataDirectory|\g2Database.accdb;" & _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADODB_ConnectionString_0() As String
            Get
                Return CType(Me("ADODB_ConnectionString_0"),String)
            End Get
            Set
                Me("ADODB_ConnectionString_0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=**database;Data Source=(l"& _ 
            "ocal)"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADODB_ConnectionString_1() As String
            Get
                Return CType(Me("ADODB_ConnectionString_1"),String)
            End Get
            Set
                Me("ADODB_ConnectionString_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=**database;Data Source=se"& _ 
            "rver"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADODB_ConnectionString_2() As String
            Get
                Return CType(Me("ADODB_ConnectionString_2"),String)
            End Get
            Set
                Me("ADODB_ConnectionString_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=**database;Data Source=se"& _ 
            "rver")>  _
        Public Property ADODB_ConnectionString_3() As String
            Get
                Return CType(Me("ADODB_ConnectionString_3"),String)
            End Get
            Set
                Me("ADODB_ConnectionString_3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ADODB_Type() As Byte
            Get
                Return CType(Me("ADODB_Type"),Byte)
            End Get
            Set
                Me("ADODB_Type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("g2")>  _
        Public Property project_id() As String
            Get
                Return CType(Me("project_id"),String)
            End Get
            Set
                Me("project_id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_DB_PASSWORD")>  _
        Public Property database_password() As String
            Get
                Return CType(Me("database_password"),String)
            End Get
            Set
                Me("database_password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=SQLOLEDB.1;Data Source=|Data|;Persist Security Info=True;Password=YOUR_DB_PASSWORD;Us"& _ 
            "er ID=g2;Initial Catalog=g2database"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"),String)
            End Get
            Set
                Me("ConnectionString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\g2database.accdb;Persist "& _ 
            "Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")>  _
        Public Property databaseConnectionString() As String
            Get
                Return CType(Me("databaseConnectionString"),String)
            End Get
            Set
                Me("databaseConnectionString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("B000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("B000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("803, 402")>  _
        Public Property B000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("B000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("B000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("T000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("T000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("841, 567")>  _
        Public Property T000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("T000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("T000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property T000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("T000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("T000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T000F_SplitContainer2_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("T000F_SplitContainer2_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("T000F_SplitContainer2_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property E000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("741, 477")>  _
        Public Property E000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Maximized")>  _
        Public Property E000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property E100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property E100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E200F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E200F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E200F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property E200F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E200F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E200F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property E200F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E200F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E200F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E300F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E300F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E300F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property E300F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E300F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E300F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property E300F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E300F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E300F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E400F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E400F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E400F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property E400F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E400F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E400F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property E400F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E400F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E400F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E500F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E500F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E500F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property E500F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E500F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E500F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property E500F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E500F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E500F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E900F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E900F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E900F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("140, 768")>  _
        Public Property E900F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E900F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E900F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property E900F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E900F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E900F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("H000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("H000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1008, 610")>  _
        Public Property H000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("H000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("H000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property H000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("H000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("H000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("294")>  _
        Public Property H000F_SplitContainer1_SplitterDistance() As Integer
            Get
                Return CType(Me("H000F_SplitContainer1_SplitterDistance"),Integer)
            End Get
            Set
                Me("H000F_SplitContainer1_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M500F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M500F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M500F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 400")>  _
        Public Property M500F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M500F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M500F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M500F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M500F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M500F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("S000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("S000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("876, 530")>  _
        Public Property S000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("S000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("S000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property S000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("S000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("S000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("S100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("S100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("808, 615")>  _
        Public Property S100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("S100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("S100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property S100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("S100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("S100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property N100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("N100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("N100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1024, 768")>  _
        Public Property N100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("N100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("N100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Maximized")>  _
        Public Property N100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("N100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("N100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M010F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M010F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M010F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M020F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M020F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M020F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M040F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M040F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M040F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M050F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M050F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M050F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E310F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("E310F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("E310F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E410F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("E410F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("E410F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T000F_ListView_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("T000F_ListView_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("T000F_ListView_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E000F_ListView_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("E000F_ListView_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("E000F_ListView_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H000F_ListView_Colimns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("H000F_ListView_Colimns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("H000F_ListView_Colimns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Q000F_CyuShi() As Boolean
            Get
                Return CType(Me("Q000F_CyuShi"),Boolean)
            End Get
            Set
                Me("Q000F_CyuShi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M900F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M900F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M900F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("140, 768")>  _
        Public Property M900F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M900F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M900F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M900F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M900F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M900F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property M000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M010F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M010F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M010F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property M010F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M010F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M010F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M010F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M010F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M010F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M020F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M020F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M020F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property M020F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M020F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M020F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M020F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M020F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M020F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M030F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M030F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M030F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property M030F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M030F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M030F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M030F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M030F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M030F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M040F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M040F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M040F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property M040F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M040F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M040F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M040F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M040F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M040F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M050F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M050F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M050F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property M050F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M050F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M050F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M050F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M050F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M050F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M060F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M060F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M060F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("294, 768")>  _
        Public Property M060F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M060F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M060F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M060F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M060F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M060F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property N100F_Menu0() As Short
            Get
                Return CType(Me("N100F_Menu0"),Short)
            End Get
            Set
                Me("N100F_Menu0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property N100F_Menu1() As Short
            Get
                Return CType(Me("N100F_Menu1"),Short)
            End Get
            Set
                Me("N100F_Menu1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property N100F_Menu2() As Short
            Get
                Return CType(Me("N100F_Menu2"),Short)
            End Get
            Set
                Me("N100F_Menu2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property N100F_Menu3() As Short
            Get
                Return CType(Me("N100F_Menu3"),Short)
            End Get
            Set
                Me("N100F_Menu3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property N100F_Menu4() As Short
            Get
                Return CType(Me("N100F_Menu4"),Short)
            End Get
            Set
                Me("N100F_Menu4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property N100F_ToolStripPanel_Visible() As Boolean
            Get
                Return CType(Me("N100F_ToolStripPanel_Visible"),Boolean)
            End Get
            Set
                Me("N100F_ToolStripPanel_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property N100F_StatusBar_Visible() As Boolean
            Get
                Return CType(Me("N100F_StatusBar_Visible"),Boolean)
            End Get
            Set
                Me("N100F_StatusBar_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property N100F_SSListBar_Visible() As Boolean
            Get
                Return CType(Me("N100F_SSListBar_Visible"),Boolean)
            End Get
            Set
                Me("N100F_SSListBar_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Q000F_Action() As Short
            Get
                Return CType(Me("Q000F_Action"),Short)
            End Get
            Set
                Me("Q000F_Action") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ＭＳ Ｐゴシック, 11.25pt")>  _
        Public Property S100F_Font_Control() As Global.System.Drawing.Font
            Get
                Return CType(Me("S100F_Font_Control"),Global.System.Drawing.Font)
            End Get
            Set
                Me("S100F_Font_Control") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 255, 192")>  _
        Public Property S100F_Color_Active() As Global.System.Drawing.Color
            Get
                Return CType(Me("S100F_Color_Active"),Global.System.Drawing.Color)
            End Get
            Set
                Me("S100F_Color_Active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ＭＳ Ｐゴシック, 11.25pt")>  _
        Public Property S100F_Font_Menu() As Global.System.Drawing.Font
            Get
                Return CType(Me("S100F_Font_Menu"),Global.System.Drawing.Font)
            End Get
            Set
                Me("S100F_Font_Menu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("AppWorkspace")>  _
        Public Property S100F_Color_Back() As Global.System.Drawing.Color
            Get
                Return CType(Me("S100F_Color_Back"),Global.System.Drawing.Color)
            End Get
            Set
                Me("S100F_Color_Back") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("V000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("V000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 428")>  _
        Public Property V000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("V000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("V000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property V000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("V000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("V000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property O000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("O000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("O000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("741, 477")>  _
        Public Property O000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("O000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("O000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Maximized")>  _
        Public Property O000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("O000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("O000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property N100F_Tool() As Short
            Get
                Return CType(Me("N100F_Tool"),Short)
            End Get
            Set
                Me("N100F_Tool") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property N100F_Data() As Short
            Get
                Return CType(Me("N100F_Data"),Short)
            End Get
            Set
                Me("N100F_Data") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("559, 550")>  _
        Public Property R000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R001F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R001F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R001F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 401")>  _
        Public Property R001F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R001F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R001F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R001F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R001F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R001F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R002F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R002F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R002F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("547, 342")>  _
        Public Property R002F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R002F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R002F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R002F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R002F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R002F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R003F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R003F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R003F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 237")>  _
        Public Property R003F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R003F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R003F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R003F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R003F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R003F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property U000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("U000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("U000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("467, 458")>  _
        Public Property U000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("U000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("U000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property U000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("U000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("U000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property J000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("J000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("J000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("896, 696")>  _
        Public Property J000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("J000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("J000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property J000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("J000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("J000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("T100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("T100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("808, 543")>  _
        Public Property T100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("T100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("T100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property T100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("T100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("T100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("224")>  _
        Public Property T100F_SplitContainer1_SplitterDistance() As Integer
            Get
                Return CType(Me("T100F_SplitContainer1_SplitterDistance"),Integer)
            End Get
            Set
                Me("T100F_SplitContainer1_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("291")>  _
        Public Property T100F_SplitContainer2_SplitterDistance() As Integer
            Get
                Return CType(Me("T100F_SplitContainer2_SplitterDistance"),Integer)
            End Get
            Set
                Me("T100F_SplitContainer2_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R010F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R010F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R010F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("595, 422")>  _
        Public Property R010F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R010F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R010F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R010F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R010F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R010F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property B000F_ShowForm() As Boolean
            Get
                Return CType(Me("B000F_ShowForm"),Boolean)
            End Get
            Set
                Me("B000F_ShowForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("P000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("P000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 317")>  _
        Public Property P000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("P000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("P000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property P000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("P000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("P000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("P100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("P100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("750, 418")>  _
        Public Property P100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("P100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("P100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property P100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("P100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("P100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PrintOut() As Short
            Get
                Return CType(Me("PrintOut"),Short)
            End Get
            Set
                Me("PrintOut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PrintMode() As Short
            Get
                Return CType(Me("PrintMode"),Short)
            End Get
            Set
                Me("PrintMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PrintPage() As Short
            Get
                Return CType(Me("PrintPage"),Short)
            End Get
            Set
                Me("PrintPage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PrintTitle() As Short
            Get
                Return CType(Me("PrintTitle"),Short)
            End Get
            Set
                Me("PrintTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-4143")>  _
        Public Property Excel_Template_WindowState() As Long
            Get
                Return CType(Me("Excel_Template_WindowState"),Long)
            End Get
            Set
                Me("Excel_Template_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Excel_Template_Top() As Long
            Get
                Return CType(Me("Excel_Template_Top"),Long)
            End Get
            Set
                Me("Excel_Template_Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Excel_Template_Left() As Long
            Get
                Return CType(Me("Excel_Template_Left"),Long)
            End Get
            Set
                Me("Excel_Template_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("768")>  _
        Public Property Excel_Template_Height() As Long
            Get
                Return CType(Me("Excel_Template_Height"),Long)
            End Get
            Set
                Me("Excel_Template_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884")>  _
        Public Property Excel_Template_Width() As Long
            Get
                Return CType(Me("Excel_Template_Width"),Long)
            End Get
            Set
                Me("Excel_Template_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-4143")>  _
        Public Property Excel_Master_WindowState() As Long
            Get
                Return CType(Me("Excel_Master_WindowState"),Long)
            End Get
            Set
                Me("Excel_Master_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Excel_Master_Top() As Long
            Get
                Return CType(Me("Excel_Master_Top"),Long)
            End Get
            Set
                Me("Excel_Master_Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Excel_Master_Left() As Long
            Get
                Return CType(Me("Excel_Master_Left"),Long)
            End Get
            Set
                Me("Excel_Master_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("400")>  _
        Public Property Excel_Master_Height() As Long
            Get
                Return CType(Me("Excel_Master_Height"),Long)
            End Get
            Set
                Me("Excel_Master_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Excel_Master_Width() As Long
            Get
                Return CType(Me("Excel_Master_Width"),Long)
            End Get
            Set
                Me("Excel_Master_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property S100F_Data_Update() As Boolean
            Get
                Return CType(Me("S100F_Data_Update"),Boolean)
            End Get
            Set
                Me("S100F_Data_Update") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property O000F_ListView_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("O000F_ListView_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("O000F_ListView_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T100F_ListView_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("T100F_ListView_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("T100F_ListView_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M000F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M000F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M000F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M010F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M010F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M010F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M020F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M020F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M020F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M040F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M040F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M040F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M050F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("M050F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("M050F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E310F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("E310F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("E310F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E410F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("E410F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("E410F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property O000F_Grid_LeftTop() As Boolean
            Get
                Return CType(Me("O000F_Grid_LeftTop"),Boolean)
            End Get
            Set
                Me("O000F_Grid_LeftTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property O000F_Grid_WidthHeight() As Boolean
            Get
                Return CType(Me("O000F_Grid_WidthHeight"),Boolean)
            End Get
            Set
                Me("O000F_Grid_WidthHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property S100F_system_password() As String
            Get
                Return CType(Me("S100F_system_password"),String)
            End Get
            Set
                Me("S100F_system_password") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("gg yy年MM月dd日")>  _
        Public Property S100F_date_format() As String
            Get
                Return CType(Me("S100F_date_format"),String)
            End Get
            Set
                Me("S100F_date_format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("tt hh時mm分")>  _
        Public Property S100F_time_format() As String
            Get
                Return CType(Me("S100F_time_format"),String)
            End Get
            Set
                Me("S100F_time_format") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property G000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("G000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("G000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1014, 543")>  _
        Public Property G000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("G000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("G000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property G000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("G000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("G000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADODB_ConnectionClass_Other() As Global.ADODB.ConnectionClass
            Get
                Return CType(Me("ADODB_ConnectionClass_Other"),Global.ADODB.ConnectionClass)
            End Get
            Set
                Me("ADODB_ConnectionClass_Other") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T200F_ListView_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("T200F_ListView_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("T200F_ListView_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T200F_SplitContainer2_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("T200F_SplitContainer2_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("T200F_SplitContainer2_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T210F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("T210F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("T210F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("675, 543")>  _
        Public Property T210F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("T210F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("T210F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property T210F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("T210F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("T210F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T220F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("T220F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("T220F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 343")>  _
        Public Property T220F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("T220F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("T220F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property T220F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("T220F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("T220F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property S000F_Next() As Boolean
            Get
                Return CType(Me("S000F_Next"),Boolean)
            End Get
            Set
                Me("S000F_Next") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ADODB_ConnectionClass_Sys() As Global.ADODB.ConnectionClass
            Get
                Return CType(Me("ADODB_ConnectionClass_Sys"),Global.ADODB.ConnectionClass)
            End Get
            Set
                Me("ADODB_ConnectionClass_Sys") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K000F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("K000F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("K000F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("675, 477")>  _
        Public Property K000F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("K000F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("K000F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property K000F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("K000F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("K000F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K000F_SplitContainer1_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("K000F_SplitContainer1_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("K000F_SplitContainer1_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K000F_ListView_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("K000F_ListView_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("K000F_ListView_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K200F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("K200F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("K200F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 223")>  _
        Public Property K200F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("K200F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("K200F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property K200F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("K200F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("K200F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K301F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("K301F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("K301F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 235")>  _
        Public Property K301F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("K301F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("K301F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property K301F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("K301F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("K301F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K302F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("K302F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("K302F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 343")>  _
        Public Property K302F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("K302F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("K302F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property K302F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("K302F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("K302F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K303F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("K303F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("K303F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 235")>  _
        Public Property K303F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("K303F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("K303F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property K303F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("K303F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("K303F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property K304F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("K304F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("K304F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 343")>  _
        Public Property K304F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("K304F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("K304F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property K304F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("K304F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("K304F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.vendor.example/")>  _
        Public Property S100F_Web_URL() As String
            Get
                Return CType(Me("S100F_Web_URL"),String)
            End Get
            Set
                Me("S100F_Web_URL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property S100F_Select_Icon_Size() As Integer
            Get
                Return CType(Me("S100F_Select_Icon_Size"),Integer)
            End Get
            Set
                Me("S100F_Select_Icon_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property S100F_Menu_Icon_Size() As Integer
            Get
                Return CType(Me("S100F_Menu_Icon_Size"),Integer)
            End Get
            Set
                Me("S100F_Menu_Icon_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property S100F_List_Icon_Size() As Integer
            Get
                Return CType(Me("S100F_List_Icon_Size"),Integer)
            End Get
            Set
                Me("S100F_List_Icon_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property S100F_Select_Icon_Text() As Boolean
            Get
                Return CType(Me("S100F_Select_Icon_Text"),Boolean)
            End Get
            Set
                Me("S100F_Select_Icon_Text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property S100F_Menu_Icon_Text() As Boolean
            Get
                Return CType(Me("S100F_Menu_Icon_Text"),Boolean)
            End Get
            Set
                Me("S100F_Menu_Icon_Text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property S100F_List_Icon_Text() As Boolean
            Get
                Return CType(Me("S100F_List_Icon_Text"),Boolean)
            End Get
            Set
                Me("S100F_List_Icon_Text") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property S100F_Print_quality_Standard() As Boolean
            Get
                Return CType(Me("S100F_Print_quality_Standard"),Boolean)
            End Get
            Set
                Me("S100F_Print_quality_Standard") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property S100F_Print_quality_User() As Boolean
            Get
                Return CType(Me("S100F_Print_quality_User"),Boolean)
            End Get
            Set
                Me("S100F_Print_quality_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property S100F_Print_Margin_line() As Decimal
            Get
                Return CType(Me("S100F_Print_Margin_line"),Decimal)
            End Get
            Set
                Me("S100F_Print_Margin_line") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R050F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R050F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R050F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 290")>  _
        Public Property R050F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R050F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R050F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R050F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R050F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R050F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property Work_ID() As Byte
            Get
                Return CType(Me("Work_ID"),Byte)
            End Get
            Set
                Me("Work_ID") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 207")>  _
        Public Property R100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R101F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R101F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R101F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 203")>  _
        Public Property R101F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R101F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R101F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R101F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R101F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R101F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R102F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R102F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R102F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("548, 479")>  _
        Public Property R102F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R102F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R102F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R102F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R102F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R102F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R103F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R103F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R103F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 330")>  _
        Public Property R103F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R103F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R103F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R103F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R103F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R103F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R104F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R104F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R104F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 521")>  _
        Public Property R104F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R104F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R104F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R104F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R104F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R104F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R105F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R105F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R105F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 514")>  _
        Public Property R105F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R105F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R105F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R105F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R105F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R105F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property R107F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("R107F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("R107F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("541, 431")>  _
        Public Property R107F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("R107F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("R107F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property R107F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("R107F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("R107F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("F100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("F100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("884, 768")>  _
        Public Property F100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("F100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("F100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property F100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("F100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("F100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F102F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("F102F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("F102F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1008, 543")>  _
        Public Property F102F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("F102F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("F102F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property F102F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("F102F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("F102F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F110F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("F110F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("F110F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("495, 255")>  _
        Public Property F110F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("F110F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("F110F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property F110F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("F110F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("F110F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property F100F_Net_Height() As Long
            Get
                Return CType(Me("F100F_Net_Height"),Long)
            End Get
            Set
                Me("F100F_Net_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property F100F_Net_Width() As Long
            Get
                Return CType(Me("F100F_Net_Width"),Long)
            End Get
            Set
                Me("F100F_Net_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property F100F_Ritu() As Integer
            Get
                Return CType(Me("F100F_Ritu"),Integer)
            End Get
            Set
                Me("F100F_Ritu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property F100F_Ritu_ShowForm() As Boolean
            Get
                Return CType(Me("F100F_Ritu_ShowForm"),Boolean)
            End Get
            Set
                Me("F100F_Ritu_ShowForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property F100F_Shincyoku_Calc_3() As Boolean
            Get
                Return CType(Me("F100F_Shincyoku_Calc_3"),Boolean)
            End Get
            Set
                Me("F100F_Shincyoku_Calc_3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PrintComment() As Boolean
            Get
                Return CType(Me("PrintComment"),Boolean)
            End Get
            Set
                Me("PrintComment") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PrintComment_Count() As Long
            Get
                Return CType(Me("PrintComment_Count"),Long)
            End Get
            Set
                Me("PrintComment_Count") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property H100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("H100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("H100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1024, 600")>  _
        Public Property H100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("H100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("H100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property H100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("H100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("H100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property T000F_ComboBox1() As Short
            Get
                Return CType(Me("T000F_ComboBox1"),Short)
            End Get
            Set
                Me("T000F_ComboBox1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property T000F_ComboBox2() As Short
            Get
                Return CType(Me("T000F_ComboBox2"),Short)
            End Get
            Set
                Me("T000F_ComboBox2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property L100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("L100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("L100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("360, 19")>  _
        Public Property L100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("L100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("L100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property L100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("L100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("L100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("550")>  _
        Public Property F100F_SplitContainer1_SplitterDistance() As Integer
            Get
                Return CType(Me("F100F_SplitContainer1_SplitterDistance"),Integer)
            End Get
            Set
                Me("F100F_SplitContainer1_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("145")>  _
        Public Property F100F_SplitContainer2_SplitterDistance() As Integer
            Get
                Return CType(Me("F100F_SplitContainer2_SplitterDistance"),Integer)
            End Get
            Set
                Me("F100F_SplitContainer2_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("132")>  _
        Public Property F100F_SplitContainer4_SplitterDistance() As Integer
            Get
                Return CType(Me("F100F_SplitContainer4_SplitterDistance"),Integer)
            End Get
            Set
                Me("F100F_SplitContainer4_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F100F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("F100F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("F100F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F102F_FpSpread_Columns() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("F102F_FpSpread_Columns"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("F102F_FpSpread_Columns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property H000F_Check0() As Boolean
            Get
                Return CType(Me("H000F_Check0"),Boolean)
            End Get
            Set
                Me("H000F_Check0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property H000F_Check1() As Boolean
            Get
                Return CType(Me("H000F_Check1"),Boolean)
            End Get
            Set
                Me("H000F_Check1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-4143")>  _
        Public Property Excel_Preview_WindowState() As Long
            Get
                Return CType(Me("Excel_Preview_WindowState"),Long)
            End Get
            Set
                Me("Excel_Preview_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Excel_Preview_Top() As Long
            Get
                Return CType(Me("Excel_Preview_Top"),Long)
            End Get
            Set
                Me("Excel_Preview_Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Excel_Preview_Left() As Long
            Get
                Return CType(Me("Excel_Preview_Left"),Long)
            End Get
            Set
                Me("Excel_Preview_Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("768")>  _
        Public Property Excel_Preview_Height() As Long
            Get
                Return CType(Me("Excel_Preview_Height"),Long)
            End Get
            Set
                Me("Excel_Preview_Height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1024")>  _
        Public Property Excel_Preview_Width() As Long
            Get
                Return CType(Me("Excel_Preview_Width"),Long)
            End Get
            Set
                Me("Excel_Preview_Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property B000F_ShowMyPage() As Boolean
            Get
                Return CType(Me("B000F_ShowMyPage"),Boolean)
            End Get
            Set
                Me("B000F_ShowMyPage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.vendor.example/mypage/default.aspx")>  _
        Public Property S100F_MyPage_URL() As String
            Get
                Return CType(Me("S100F_MyPage_URL"),String)
            End Get
            Set
                Me("S100F_MyPage_URL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property O000F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("O000F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("O000F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property J000F_SplitContainer_SplitterDistance() As Global.System.Xml.XmlDocument
            Get
                Return CType(Me("J000F_SplitContainer_SplitterDistance"),Global.System.Xml.XmlDocument)
            End Get
            Set
                Me("J000F_SplitContainer_SplitterDistance") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D100F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("D100F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("D100F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("741, 544")>  _
        Public Property D100F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("D100F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("D100F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property D100F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("D100F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("D100F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D200F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("D200F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("D200F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("741, 343")>  _
        Public Property D200F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("D200F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("D200F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property D200F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("D200F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("D200F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M503F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("M503F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("M503F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("294, 400")>  _
        Public Property M503F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("M503F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("M503F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property M503F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("M503F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("M503F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property T000F_ToolStripPanel_Visible() As Boolean
            Get
                Return CType(Me("T000F_ToolStripPanel_Visible"),Boolean)
            End Get
            Set
                Me("T000F_ToolStripPanel_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property T000F_StatusBar_Visible() As Boolean
            Get
                Return CType(Me("T000F_StatusBar_Visible"),Boolean)
            End Get
            Set
                Me("T000F_StatusBar_Visible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property S100F_Excel_AutoCell() As Double
            Get
                Return CType(Me("S100F_Excel_AutoCell"),Double)
            End Get
            Set
                Me("S100F_Excel_AutoCell") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property N100F_InitialDirectory() As String
            Get
                Return CType(Me("N100F_InitialDirectory"),String)
            End Get
            Set
                Me("N100F_InitialDirectory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property S100F_Special_Operation() As String
            Get
                Return CType(Me("S100F_Special_Operation"),String)
            End Get
            Set
                Me("S100F_Special_Operation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UpdateRequired() As Boolean
            Get
                Return CType(Me("UpdateRequired"),Boolean)
            End Get
            Set
                Me("UpdateRequired") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("g2Database.accdb")>  _
        Public Property database_filename() As String
            Get
                Return CType(Me("database_filename"),String)
            End Get
            Set
                Me("database_filename") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property S100F_EditMode_Change() As Boolean
            Get
                Return CType(Me("S100F_EditMode_Change"),Boolean)
            End Get
            Set
                Me("S100F_EditMode_Change") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S010F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("S010F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("S010F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1200, 450")>  _
        Public Property S010F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("S010F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("S010F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property S010F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("S010F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("S010F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property T200F_import_Directory() As String
            Get
                Return CType(Me("T200F_import_Directory"),String)
            End Get
            Set
                Me("T200F_import_Directory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property T200F_export_Directory() As String
            Get
                Return CType(Me("T200F_export_Directory"),String)
            End Get
            Set
                Me("T200F_export_Directory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OpenFileDialog_Directory() As String
            Get
                Return CType(Me("OpenFileDialog_Directory"),String)
            End Get
            Set
                Me("OpenFileDialog_Directory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property F100F_Shincyoku_Calc_1() As Boolean
            Get
                Return CType(Me("F100F_Shincyoku_Calc_1"),Boolean)
            End Get
            Set
                Me("F100F_Shincyoku_Calc_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property F100F_Shincyoku_Calc_2() As Boolean
            Get
                Return CType(Me("F100F_Shincyoku_Calc_2"),Boolean)
            End Get
            Set
                Me("F100F_Shincyoku_Calc_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property P200F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("P200F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("P200F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("726, 168")>  _
        Public Property P200F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("P200F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("P200F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property P200F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("P200F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("P200F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F103F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("F103F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("F103F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("495, 255")>  _
        Public Property F103F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("F103F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("F103F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property F103F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("F103F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("F103F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property F100F_SekouSuu_ShowForm() As Boolean
            Get
                Return CType(Me("F100F_SekouSuu_ShowForm"),Boolean)
            End Get
            Set
                Me("F100F_SekouSuu_ShowForm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V010F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("V010F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("V010F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 324")>  _
        Public Property V010F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("V010F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("V010F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property V010F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("V010F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("V010F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property V020F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("V020F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("V020F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("608, 172")>  _
        Public Property V020F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("V020F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("V020F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property V020F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("V020F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("V020F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property E060F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("E060F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("E060F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("726, 506")>  _
        Public Property E060F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("E060F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("E060F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property E060F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("E060F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("E060F_WindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F104F_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("F104F_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("F104F_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("536, 122")>  _
        Public Property F104F_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("F104F_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("F104F_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property F104F_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("F104F_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("F104F_WindowState") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.g2.My.MySettings
            Get
                Return Global.g2.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
