Namespace My

    'Configuración de usuario: idioma, modo y dimensiones de la ventana, y la Url al cambiar de idioma.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'Mono guarda vacíos los valores que siguen siendo los predeterminados: se fijan antes de guardar.
        Public Overrides Sub Save()
            For Each valor As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                valor.PropertyValue = valor.PropertyValue
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("es-ES")> _
        Public Property Cultura() As String
            Get
                Return CType(Me("Cultura"), String)
            End Get
            Set(ByVal value As String)
                Me("Cultura") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("full_no")> _
        Public Property Ventana() As String
            Get
                Return CType(Me("Ventana"), String)
            End Get
            Set(ByVal value As String)
                Me("Ventana") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("800")> _
        Public Property Anchura() As Integer
            Get
                Return CType(Me("Anchura"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Anchura") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("600")> _
        Public Property Altura() As Integer
            Get
                Return CType(Me("Altura"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Altura") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property Izquierda() As Integer
            Get
                Return CType(Me("Izquierda"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Izquierda") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property Arriba() As Integer
            Get
                Return CType(Me("Arriba"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Arriba") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property urlIdioma() As String
            Get
                Return CType(Me("urlIdioma"), String)
            End Get
            Set(ByVal value As String)
                Me("urlIdioma") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.dalnoNix.My.MySettings
            Get
                Return Global.dalnoNix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
