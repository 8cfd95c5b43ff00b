' Carries only an authentication token, as a one-member data contract marked DataMember.
Imports System.Runtime.Serialization
<DataContract()>
Public Class Request_CompanyBalance_Load

    Private strAuthenticationToken As String
    <DataMember()>
    Public Property AuthenticationToken() As String
        Get
            Return strAuthenticationToken
        End Get
        Set(ByVal value As String)
            strAuthenticationToken = value
        End Set
    End Property

End Class
