Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Replaces a setting's value for this session, application-scoped ones included (Login picks the
        ''' connection string of the chosen server this way).
        ''' </summary>
        Public Sub SetUserOverride(ByVal settingName As String, ByVal value As String)
            Me(settingName) = value
        End Sub
    End Class
End Namespace
