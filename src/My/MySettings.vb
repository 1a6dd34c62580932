Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes an empty value for every setting that has not been
        ''' changed since it was loaded, so a save would wipe the options saved before. Marking
        ''' every setting changed first makes each one keep its value, as on Windows.
        ''' </summary>
        Public Overrides Sub Save()
            For Each setting As System.Configuration.SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
