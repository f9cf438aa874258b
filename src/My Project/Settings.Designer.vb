'------------------------------------------------------------------------------
' Paramètres utilisateur de l'application (Settings.settings), lus et écrits par My.Settings.
'------------------------------------------------------------------------------

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property type_source_donnee() As String
            Get
                Return CType(Me("type_source_donnee"), String)
            End Get
            Set(ByVal value As String)
                Me("type_source_donnee") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ChaineConnexion() As String
            Get
                Return CType(Me("ChaineConnexion"), String)
            End Get
            Set(ByVal value As String)
                Me("ChaineConnexion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Nom_entreprise() As String
            Get
                Return CType(Me("Nom_entreprise"), String)
            End Get
            Set(ByVal value As String)
                Me("Nom_entreprise") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.FreeGestionCommerciale.My.MySettings
            Get
                Return Global.FreeGestionCommerciale.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
