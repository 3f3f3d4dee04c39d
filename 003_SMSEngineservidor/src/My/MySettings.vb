Namespace My

    ' The reports and the client compile this file into their own My.Settings too.
    Partial Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes an empty value for each user setting still at its default,
        ''' so the next start would read "" instead of the default: each one is set to its own value
        ''' first, and so is written as it is.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                If p.Attributes.ContainsKey(GetType(Global.System.Configuration.UserScopedSettingAttribute)) Then Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
