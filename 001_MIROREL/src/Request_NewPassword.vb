''' <summary>
''' Carries a password change request: the current token, the user name, the old password and the
''' new one, each stored as given. No code here compares the two passwords or tests the new one
''' against any rule. The UserName and OldPassword setters omit ByVal, which Visual Basic assumes by
''' default.
''' </summary>
Public Class Request_NewPassword

    Private strAuthenticationToken As String
    Public Property AuthenticationToken() As String
        Get
            Return strAuthenticationToken
        End Get
        Set(ByVal value As String)
            strAuthenticationToken = value
        End Set
    End Property

    Private strUserName As String
    Public Property UserName() As String
        Get
            Return strUserName
        End Get
        Set(value As String)
            strUserName = value
        End Set
    End Property

    Private strOldPassword As String
    Public Property OldPassword() As String
        Get
            Return strOldPassword
        End Get
        Set(value As String)
            strOldPassword = value
        End Set
    End Property

    Private strNewPassword As String
    Public Property NewPassword() As String
        Get
            Return Me.strNewPassword
        End Get
        Set(ByVal value As String)
            Me.strNewPassword = value
        End Set
    End Property

End Class
