Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property email() As String
            Get
                Return CType(Me("email"), String)
            End Get
            Set
                Me("email") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property startTime() As String
            Get
                Return CType(Me("startTime"), String)
            End Get
            Set
                Me("startTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property endTime() As String
            Get
                Return CType(Me("endTime"), String)
            End Get
            Set
                Me("endTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sz() As String
            Get
                Return CType(Me("sz"), String)
            End Get
            Set
                Me("sz") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OnSunday() As Boolean
            Get
                Return CType(Me("OnSunday"), Boolean)
            End Get
            Set
                Me("OnSunday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OnMonday() As Boolean
            Get
                Return CType(Me("OnMonday"), Boolean)
            End Get
            Set
                Me("OnMonday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OnTuesday() As Boolean
            Get
                Return CType(Me("OnTuesday"), Boolean)
            End Get
            Set
                Me("OnTuesday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OnWednsday() As Boolean
            Get
                Return CType(Me("OnWednsday"), Boolean)
            End Get
            Set
                Me("OnWednsday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OnThursday() As Boolean
            Get
                Return CType(Me("OnThursday"), Boolean)
            End Get
            Set
                Me("OnThursday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OnFriday() As Boolean
            Get
                Return CType(Me("OnFriday"), Boolean)
            End Get
            Set
                Me("OnFriday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OnSaturday() As Boolean
            Get
                Return CType(Me("OnSaturday"), Boolean)
            End Get
            Set
                Me("OnSaturday") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AnalizeProcesses() As Boolean
            Get
                Return CType(Me("AnalizeProcesses"), Boolean)
            End Get
            Set
                Me("AnalizeProcesses") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EmailAuthenticated() As Boolean
            Get
                Return CType(Me("EmailAuthenticated"), Boolean)
            End Get
            Set
                Me("EmailAuthenticated") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutoStartWithWindows() As Boolean
            Get
                Return CType(Me("AutoStartWithWindows"), Boolean)
            End Get
            Set
                Me("AutoStartWithWindows") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property SendInterval() As Integer
            Get
                Return CType(Me("SendInterval"), Integer)
            End Get
            Set
                Me("SendInterval") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.TalneDex.My.MySettings
            Get
                Return Global.TalneDex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
