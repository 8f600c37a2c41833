Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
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
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ProgramData\CalvaNor" &  _
            "\書類ﾏｽﾀｰ3\g2Database.accdb;Jet OLEDB:Database Password=YOUR_G2_DB_PASSWORD")>  _
        Public Property DatabaseConnectionString_G2() As String
            Get
                Return CType(Me("DatabaseConnectionString_G2"),String)
            End Get
            Set
                Me("DatabaseConnectionString_G2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""C:\Program Files\ct\設計書\ct設計書.mdb""" &  _
            ";Password=YOUR_USER_PASSWORD;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=""C:\Progra"& _ 
            "m Files\ct\sys\ctsys.mdw"";Jet OLEDB:Database Password=YOUR_GI_DB_PASSWORD")>  _
        Public Property DatabaseConnectionString_GI() As String
            Get
                Return CType(Me("DatabaseConnectionString_GI"),String)
            End Get
            Set
                Me("DatabaseConnectionString_GI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\Data\fxDatabase.accd" &  _
            "b;Jet OLEDB:Database Password=YOUR_FX_DB_PASSWORD")>  _
        Public Property DatabaseConnectionString_FX() As String
            Get
                Return CType(Me("DatabaseConnectionString_FX"),String)
            End Get
            Set
                Me("DatabaseConnectionString_FX") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=""c:\Program files\ct\sys\ctsys.mdb""" &  _
            ";Password=YOUR_USER_PASSWORD;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\"& _ 
            "sys\ctsys.mdw;Jet OLEDB:Database Password=YOUR_GISYS_DB_PASSWORD")>  _
        Public Property DatabaseConnectionString_GIsys() As String
            Get
                Return CType(Me("DatabaseConnectionString_GIsys"),String)
            End Get
            Set
                Me("DatabaseConnectionString_GIsys") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\CT\学習\Ct学習.MDB;Password=YOUR_USER_PASSWORD;"& _ 
            "User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB:Databa"& _ 
            "se Password=YOUR_GIGAKUSYU_DB_PASSWORD")>  _
        Public Property DatabaseConnectionString_GIGakusyu() As String
            Get
                Return CType(Me("DatabaseConnectionString_GIGakusyu"),String)
            End Get
            Set
                Me("DatabaseConnectionString_GIGakusyu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\ProgramData\CalvaNor\FJ\キャ"& _ 
            "ルスタジオサンプル.Files\キャルスタジオサンプル.mdb")>  _
        Public Property DatabaseConnectionString_FJ() As String
            Get
                Return CType(Me("DatabaseConnectionString_FJ"),String)
            End Get
            Set
                Me("DatabaseConnectionString_FJ") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FX_GI_Prm() As String
            Get
                Return CType(Me("FX_GI_Prm"),String)
            End Get
            Set
                Me("FX_GI_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property A_FX_GI_Prm() As String
            Get
                Return CType(Me("A_FX_GI_Prm"),String)
            End Get
            Set
                Me("A_FX_GI_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property B_FX_GI_Prm() As String
            Get
                Return CType(Me("B_FX_GI_Prm"),String)
            End Get
            Set
                Me("B_FX_GI_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property C_FX_GI_Prm() As String
            Get
                Return CType(Me("C_FX_GI_Prm"),String)
            End Get
            Set
                Me("C_FX_GI_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FX_G2_Prm() As String
            Get
                Return CType(Me("FX_G2_Prm"),String)
            End Get
            Set
                Me("FX_G2_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property A_FX_G2_Prm() As String
            Get
                Return CType(Me("A_FX_G2_Prm"),String)
            End Get
            Set
                Me("A_FX_G2_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property B_FX_G2_Prm() As String
            Get
                Return CType(Me("B_FX_G2_Prm"),String)
            End Get
            Set
                Me("B_FX_G2_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property C_FX_G2_Prm() As String
            Get
                Return CType(Me("C_FX_G2_Prm"),String)
            End Get
            Set
                Me("C_FX_G2_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FX_Cal_Prm() As String
            Get
                Return CType(Me("FX_Cal_Prm"),String)
            End Get
            Set
                Me("FX_Cal_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property A_FX_Cal_Prm() As String
            Get
                Return CType(Me("A_FX_Cal_Prm"),String)
            End Get
            Set
                Me("A_FX_Cal_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property B_FX_Cal_Prm() As String
            Get
                Return CType(Me("B_FX_Cal_Prm"),String)
            End Get
            Set
                Me("B_FX_Cal_Prm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property C_FX_Cal_Prm() As String
            Get
                Return CType(Me("C_FX_Cal_Prm"),String)
            End Get
            Set
                Me("C_FX_Cal_Prm") = value
            End Set
        End Property
    End Class
End Namespace
