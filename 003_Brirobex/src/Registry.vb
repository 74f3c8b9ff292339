Public NotInheritable Class Registry

    ''' <summary>
    ''' Holds only the most recent write failure; successful writes never clear it.
    ''' </summary>
    Private Shared _lastException As Exception = Nothing

    Public Shared Property LastException() As Exception
        Get
            Return _lastException
        End Get
        Set(value As Exception)
            _lastException = value
        End Set
    End Property

    ''' <summary>
    ''' Saves value in the 'UserRegistry'.
    ''' </summary>
    ''' <param name="key">Key.</param>
    ''' <param name="value">Value.</param>
    Public Shared Function WriteUserString(key As String, value As String) As Boolean
        ' No changes, no write
        If ReadUserString(key).CompareTo(value) = 0 Then
            Return True
        End If

        Try
            ' Write
            Application.UserAppDataRegistry.SetValue(key, value)
            Return True
        Catch e As Exception
            ' Failed
            _lastException = e
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads a value from the User Registry.
    ''' </summary>
    ''' <param name="key">Key.</param>
    ''' <returns>Value if exists; otherwise, empty string.</returns>
    Public Shared Function ReadUserString(key As String) As String
        If IsNothing(Application.UserAppDataRegistry.GetValue(key)) Then
            Return "" ' Does not exist?
        End If
        Try
            ' Read
            Return Application.UserAppDataRegistry.GetValue(key).ToString.Trim()
        Catch
            Return "" ' Does not exist
        End Try
    End Function

End Class
