Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono's settings provider writes a setting that was never assigned as an empty value,
        ' so each one is marked as assigned before saving.
        Public Overrides Sub Save()
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
