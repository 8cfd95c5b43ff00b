' Carries a token and one company location ID for loading that location's details.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Public Class Request_CompanyLocationInfo_Load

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
    ''' Reads 0 when unset; the class does not check that an ID was given.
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
