Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0")> _
Friend NotInheritable Class Note
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As Note = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Note), Note)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
    End Sub

    Public Shared ReadOnly Property [Default]() As Note
        Get
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("GhostWhite")> _
    Public Property Textbox_Background() As Global.System.Drawing.Color
        Get
            Return CType(Me("Textbox_Background"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Textbox_Background") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property Textbox_Foreground() As Global.System.Drawing.Color
        Get
            Return CType(Me("Textbox_Foreground"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Textbox_Foreground") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property Button_Foreground() As Global.System.Drawing.Color
        Get
            Return CType(Me("Button_Foreground"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Button_Foreground") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("WhiteSmoke")> _
    Public Property Button_Background() As Global.System.Drawing.Color
        Get
            Return CType(Me("Button_Background"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Button_Background") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Arial, 9.75pt")> _
    Public Property Font() As Global.System.Drawing.Font
        Get
            Return CType(Me("Font"), Global.System.Drawing.Font)
        End Get
        Set(ByVal value As Global.System.Drawing.Font)
            Me("Font") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("White")> _
    Public Property Form_Background() As Global.System.Drawing.Color
        Get
            Return CType(Me("Form_Background"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Form_Background") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Orange")> _
    Public Property Message_Background() As Global.System.Drawing.Color
        Get
            Return CType(Me("Message_Background"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Message_Background") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("White")> _
    Public Property Message_Foreground() As Global.System.Drawing.Color
        Get
            Return CType(Me("Message_Foreground"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Message_Foreground") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property Label_Foreground() As Global.System.Drawing.Color
        Get
            Return CType(Me("Label_Foreground"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Label_Foreground") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("GhostWhite")> _
    Public Property Combo_Box_Background() As Global.System.Drawing.Color
        Get
            Return CType(Me("Combo_Box_Background"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Combo_Box_Background") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
    Public Property Combo_Box_Foreground() As Global.System.Drawing.Color
        Get
            Return CType(Me("Combo_Box_Foreground"), Global.System.Drawing.Color)
        End Get
        Set(ByVal value As Global.System.Drawing.Color)
            Me("Combo_Box_Foreground") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("500")> _
    Public Property Throttle_Min() As Integer
        Get
            Return CType(Me("Throttle_Min"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("Throttle_Min") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("2000")> _
    Public Property Throttle_Max() As Integer
        Get
            Return CType(Me("Throttle_Max"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("Throttle_Max") = value
        End Set
    End Property
End Class
