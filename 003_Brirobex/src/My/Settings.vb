Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Replaces a setting's value for this session, application-scoped ones included (Login picks the
        ''' connection string of the chosen server this way).
        ''' </summary>
        Public Sub SetUserOverride(ByVal settingName As String, ByVal value As String)
            Me(settingName) = value
        End Sub

        ''' <summary>
        ''' Under Mono a setting that this run neither set nor found in user.config is saved as empty text (Mono
        ''' serializes the value it has not yet read, or nothing for a default it has read): each save would blank
        ''' every setting it did not change. They are saved with their defaults, as .NET saves them.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            If Type.GetType("Mono.Runtime") Is Nothing Then Return
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                ' Reading it takes the value from user.config, or from its default when it is not there.
                Dim current = value.PropertyValue
                If value.UsingDefaultValue Then value.SerializedValue = value.Property.DefaultValue
            Next
        End Sub
    End Class
End Namespace
