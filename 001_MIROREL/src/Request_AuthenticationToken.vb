''' <summary>
''' Carries a user name, a password and a module number for a token request. ModuleID here is a
''' plain Integer rather than the Enums_SoltaZo.Modules enum, so any number can be set, including
''' ones with no named member, and it reads 0 when unset.
''' </summary>
Public Class Request_AuthenticationToken

    Private strUsername As String
    Public Property UserName() As String
        Get
            Return strUsername
        End Get
        Set(ByVal value As String)
            strUsername = value
        End Set
    End Property

    Private strPassword As String
    Public Property Password() As String
        Get
            Return strPassword
        End Get
        Set(ByVal value As String)
            strPassword = value
        End Set
    End Property

    Private intModuleID As Integer
    Public Property ModuleID() As Integer
        Get
            Return intModuleID
        End Get
        Set(ByVal value As Integer)
            intModuleID = value
        End Set
    End Property

End Class
