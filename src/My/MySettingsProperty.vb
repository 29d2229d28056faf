Option Strict On
Option Explicit On


Namespace My

    ''' <summary>
    ''' My.Settings, the single shared instance of MySettings that the forms and modules read and save.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.AsColorPalette.My.MySettings
            Get
                Return Global.AsColorPalette.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
