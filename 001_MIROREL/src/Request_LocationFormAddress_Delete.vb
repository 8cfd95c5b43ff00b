' Carries a token, a client company location ID and an address maintenance ID for deleting one
' address entry.
Imports System.Runtime.Serialization

Public Class Request_LocationFormAddress_Delete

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

    ''' <summary>
    ''' Both IDs default to 0, and the class does not check that either was set.
    ''' </summary>
    Private intAddressMaintenanceID As Integer
    <DataMember()>
    Public Property AddressMaintenanceID() As Integer
        Get
            Return intAddressMaintenanceID
        End Get
        Set(ByVal value As Integer)
            intAddressMaintenanceID = value
        End Set
    End Property

End Class
