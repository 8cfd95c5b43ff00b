''' <summary>
''' Carries only the user name for a forgotten-password request, stored without checks.
''' </summary>
Public Class Request_ForgotPassword

    Private strUsername As String
    Public Property UserName() As String
        Get
            Return strUsername
        End Get
        Set(ByVal value As String)
            strUsername = value
        End Set
    End Property

End Class
