Option Strict On
Option Explicit On


Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Sets every setting to its own value before saving. Mono writes a setting that still holds
        ''' its default as an empty value, so the next start would read "" for the colours and the
        ''' clipboard format; a value that has been set is written as it is.
        ''' </summary>
        Public Overrides Sub Save()
            For Each Setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(Setting.Name) = Me(Setting.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
