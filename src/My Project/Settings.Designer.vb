' Settings of lannoLia (user-scoped, so Save keeps them), written by hand in the shape Visual Studio generates
' from Settings.settings (the SDK build does not generate it).

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property acting_size() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("acting_size"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("acting_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property pickup_size() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("pickup_size"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("pickup_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WorkList_Size() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("WorkList_Size"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("WorkList_Size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Size_Kardex() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Size_Kardex"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("Size_Kardex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EMRWardRecord_MainSetting() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("EMRWardRecord_MainSetting"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("EMRWardRecord_MainSetting") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property kardex_nstprNum() As String
            Get
                Return CType(Me("kardex_nstprNum"), String)
            End Get
            Set
                Me("kardex_nstprNum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Acting_SearchGubun() As String
            Get
                Return CType(Me("Acting_SearchGubun"), String)
            End Get
            Set
                Me("Acting_SearchGubun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property BatchPickupOrderDay() As String
            Get
                Return CType(Me("BatchPickupOrderDay"), String)
            End Get
            Set
                Me("BatchPickupOrderDay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property Pickup_ReduceList() As Integer
            Get
                Return CType(Me("Pickup_ReduceList"), Integer)
            End Get
            Set
                Me("Pickup_ReduceList") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property vsColumns() As String
            Get
                Return CType(Me("vsColumns"), String)
            End Get
            Set
                Me("vsColumns") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("20")> _
        Public Property Vital_ListPrintHeight() As Integer
            Get
                Return CType(Me("Vital_ListPrintHeight"), Integer)
            End Get
            Set
                Me("Vital_ListPrintHeight") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.lannoLia.My.MySettings
            Get
                Return Global.lannoLia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
