' Carries a token and a client company location ID; it matches the delete request without the
' address maintenance ID.
Imports System.Runtime.Serialization

Public Class Request_LocationFormAddress_Load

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
    ''' Reads 0 when unset; the class makes no check.
    ''' </summary>
    Private intClientCompanyLocationID As Integer
    <DataMember()>
    Public Property ClientCompanyLocationID() As Integer
        Get
            Return intClientCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            intClientCompanyLocationID = value
        End Set
    End Property

End Class
