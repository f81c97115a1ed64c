Namespace My

    ''' <summary>
    ''' The user settings of Settings.settings: which language button of the Start window is checked.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property Rdbt1() As Boolean
            Get
                Return CType(Me("Rdbt1"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Rdbt1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Rdbt2() As Boolean
            Get
                Return CType(Me("Rdbt2"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Rdbt2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Rdbt3() As Boolean
            Get
                Return CType(Me("Rdbt3"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Rdbt3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Rdbt4() As Boolean
            Get
                Return CType(Me("Rdbt4"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Rdbt4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Rdbt5() As Boolean
            Get
                Return CType(Me("Rdbt5"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Rdbt5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Rdbt6() As Boolean
            Get
                Return CType(Me("Rdbt6"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Rdbt6") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.C1_Config_3._10.My.MySettings
            Get
                Return Global.C1_Config_3._10.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
