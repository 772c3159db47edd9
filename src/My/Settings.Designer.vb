Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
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
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("BrtOwzYHXVV1/BTz507GXu8T8L8woz1HJXe43kvvm4YEYScW7TNXeFNQeq80+DJ0sfDVicrDivE0ymNmpAnM"& _ 
            "/6G6whmWp7CcFM6bv2cCQUk=")>  _
        Public Property ConnString() As String
            Get
                Return CType(Me("ConnString"),String)
            End Get
            Set
                Me("ConnString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2fh2TW9VVBeBD7CGoi25EH9hudFJIG4FiHecLPS1auqAvAUEVEXUQwJn8BGMsP/yhnCqTHUaoKU=")>  _
        Public Property Empresa() As String
            Get
                Return CType(Me("Empresa"),String)
            End Get
            Set
                Me("Empresa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("/aK1lhRbhhD7Zpjpi1MXbA==")>  _
        Public Property MasterPass() As String
            Get
                Return CType(Me("MasterPass"),String)
            End Get
            Set
                Me("MasterPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("/DkhSCHD6hL5ZFAQBrQaUWkGxU0k5RIx")>  _
        Public Property LogoEmp() As String
            Get
                Return CType(Me("LogoEmp"),String)
            End Get
            Set
                Me("LogoEmp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("qz5/MaMSRNEZ9AX3Q9Nss3K3851rQhNn+F52y9kpnaXF+zmWa2WpJ3RDMcK9F8av28c22xZDaUT941V3"& _ 
            "GpYvD8DBwarXJVIY+xtsg5SEfrfwN0yGgGdzKJbJC0kpI0LhP0IEjNMfJyE=")>  _
        Public Property ConnStringLoc() As String
            Get
                Return CType(Me("ConnStringLoc"),String)
            End Get
            Set
                Me("ConnStringLoc") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=203.0.113.10,55778;Initial Catalog=MSIMERPBD;Persist Security Info=True"& _ 
            ";User ID=sa;Password=YOUR_PASSWORD_HERE")>  _
        Public ReadOnly Property MCMERPBDConnectionString() As String
            Get
                Return CType(Me("MCMERPBDConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=203.0.113.10,55778\SQLEXPRESS;Initial Catalog=MSIMERPBD;Persist Security "& _ 
            "Info=True;User ID=sa;Password=YOUR_PASSWORD_HERE")>  _
        Public ReadOnly Property DsGeneral2() As String
            Get
                Return CType(Me("DsGeneral2"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.RENVAREN.My.MySettings
            Get
                Return Global.RENVAREN.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
