' Carries an authentication token together with a user name and a password, each stored as given.
Imports System.Runtime.Serialization

Public Class Request_AdminChallange

    Private strAuthenticationToken As String
    ''' <summary>
    ''' DataMember selects members only on a class that carries DataContract, and this class does
    ''' not, so the mark does not keep UserName and Password out of serialization.
    ''' </summary>
    <DataMember()> _
    Public Property AuthenticationToken() As String
        Get
            Return strAuthenticationToken
        End Get
        Set(ByVal value As String)
            strAuthenticationToken = value
        End Set
    End Property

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

End Class
