Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' User settings: AutoSave (save the unit system on exit) and tsmTaniTrans (True = SI input).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AutoSave() As Boolean
            Get
                Return CType(Me("AutoSave"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoSave") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property tsmTaniTrans() As Boolean
            Get
                Return CType(Me("tsmTaniTrans"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("tsmTaniTrans") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.GasenJidoTyouryoku.My.MySettings
            Get
                Return Global.GasenJidoTyouryoku.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
