Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' HideModuleName lets callers reach this property as My.Settings without naming the module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Surface_Automation_Training.My.MySettings
            Get
                ' Each call hands back the shared Default instance rather than a new one.
                Return Global.Surface_Automation_Training.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
