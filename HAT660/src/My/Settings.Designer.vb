Option Strict On
Option Explicit On

Namespace My
    ''' <summary>The curves Frm_ReadLog shows (-1 = none), kept between runs.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Series0() As Integer
            Get
                Return CType(Me("Series0"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Series0") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Series1() As Integer
            Get
                Return CType(Me("Series1"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Series1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Series2() As Integer
            Get
                Return CType(Me("Series2"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Series2") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.HAT660.My.MySettings
            Get
                Return Global.HAT660.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
