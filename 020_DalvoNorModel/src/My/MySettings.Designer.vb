Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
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
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ct\標準\Ct標準.MDB;Password=<password>;"& _ 
            "User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB:Dat"& _ 
            "abase Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ct標準ConnectionString() As String
            Get
                Return CType(Me("Ct標準ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ct\ﾕｰｻﾞｰ\ctﾕｰｻﾞｰ.mdb;Password="& _ 
            "<password>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB"& _ 
            ":Database Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property ctﾕｰｻﾞｰConnectionString() As String
            Get
                Return CType(Me("ctﾕｰｻﾞｰConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ct\学習\Ct学習.MDB;Password=<password>;" &
            "User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB:Dat" &
            "abase Password=<database-password>"),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>
        Public ReadOnly Property Ct学習ConnectionString() As String
            Get
                Return CType(Me("Ct学習ConnectionString"), String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ct\sys\ctsys.mdb;Password=<password>;Us"& _ 
            "er ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB:Database "& _ 
            "Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property ctsysConnectionString() As String
            Get
                Return CType(Me("ctsysConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ct\設計書\Ct設計書.MDB;Persist Secu"& _ 
            "rity Info=True;Password=<password>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct"& _ 
            "\sys\ctsys.mdw;Jet OLEDB:Database Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ct設計書ConnectionString() As String
            Get
                Return CType(Me("Ct設計書ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ct\作業\Ct作業.mdb;Persist Securit"& _ 
            "y Info=True;Password=<password>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sy"& _ 
            "s\ctsys.mdw;Jet OLEDB:Database Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ct作業ConnectionString() As String
            Get
                Return CType(Me("Ct作業ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\ct\その他\Ctその他.MDB;Password=<pass"& _ 
            "word>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB:Dat"& _ 
            "abase Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ctその他ConnectionString() As String
            Get
                Return CType(Me("Ctその他ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\ct\ﾕｰｻﾞｰ\Ctﾕｰｻﾞｰ基礎単価.mdb;Passwo"& _ 
            "rd=<password>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLE"& _ 
            "DB:Database Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ctﾕｰｻﾞｰ基礎単価ConnectionString() As String
            Get
                Return CType(Me("Ctﾕｰｻﾞｰ基礎単価ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\ct\ﾕｰｻﾞｰ\Ctﾕｰｻﾞｰ損料単価.mdb;Passwo"& _ 
            "rd=<password>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLE"& _ 
            "DB:Database Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ctﾕｰｻﾞｰ損料単価ConnectionString() As String
            Get
                Return CType(Me("Ctﾕｰｻﾞｰ損料単価ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\ct\標準\Ct標準基礎単価.mdb;Password=<pa"& _ 
            "ssword>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB:Dat"& _ 
            "abase Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ct標準基礎単価ConnectionString() As String
            Get
                Return CType(Me("Ct標準基礎単価ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\ct\標準\Ct標準損料単価.mdb;Password=<pa"& _ 
            "ssword>;User ID=CTﾕｰｻﾞｰ;Jet OLEDB:System database=c:\ct\sys\ctsys.mdw;Jet OLEDB:Dat"& _ 
            "abase Password=<database-password>"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property Ct標準損料単価ConnectionString() As String
            Get
                Return CType(Me("Ct標準損料単価ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbserver.example\SQLEXPRESS;Initial Catalog=CTSYS;Persist Security Info=True"& _ 
            ";User ID=sa;Password=<password>;MultipleActiveResultSets=True"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property ServerCtsysConnectionString() As String
            Get
                Return CType(Me("ServerCtsysConnectionString"),String)
            End Get
        End Property
    End Class
End Namespace
