' Carries a token and the ID of the company location to disable.
Imports System.Runtime.Serialization

Public Class Request_CompanyLocation_Disable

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

    ''' <summary>
    ''' Defaults to 0; the class itself does not reject a missing ID.
    ''' </summary>
    Private intCompanyLocationID As Integer
    <DataMember()>
    Public Property CompanyLocationID() As Integer
        Get
            Return intCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            intCompanyLocationID = value
        End Set
    End Property
End Class
