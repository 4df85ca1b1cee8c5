Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono saves a setting that still holds its default as empty, which then hides the default:
        ' every value is set to itself before it is saved.
        Public Overrides Sub Save()
            For Each setting As Global.System.Configuration.SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property THigh() As Integer
            Get
                Return CType(Me("THigh"), Integer)
            End Get
            Set
                Me("THigh") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property TWide() As Integer
            Get
                Return CType(Me("TWide"), Integer)
            End Get
            Set
                Me("TWide") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property G_Subscribe() As String
            Get
                Return CType(Me("G_Subscribe"), String)
            End Get
            Set
                Me("G_Subscribe") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property G_Publish() As String
            Get
                Return CType(Me("G_Publish"), String)
            End Get
            Set
                Me("G_Publish") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("server=127.0.0.1;database=lowmachinelog;charset=utf8;uid=BLWlog;pwd=<password>;port=16036")>
        Public Property LocalConnString() As String
            Get
                Return CType(Me("LocalConnString"), String)
            End Get
            Set
                Me("LocalConnString") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("R:\Canvas\material\")>
        Public Property M_MaterialPath() As String
            Get
                Return CType(Me("M_MaterialPath"), String)
            End Get
            Set
                Me("M_MaterialPath") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("D:\QuasaVia\")>
        Public Property M_TplPath() As String
            Get
                Return CType(Me("M_TplPath"), String)
            End Get
            Set
                Me("M_TplPath") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("R:\IIS ROOT\DORDARELLog\Web\wwwroot\PanelSelectionPic")>
        Public Property g_PanelSelectionPicPath() As String
            Get
                Return CType(Me("g_PanelSelectionPicPath"), String)
            End Get
            Set
                Me("g_PanelSelectionPicPath") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.QuasaVia.My.MySettings
            Get
                Return Global.QuasaVia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
