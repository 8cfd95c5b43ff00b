' Carries a token, an edit mode, an address-check flag, a company ID and one
' tblCompanyLocation_All record for a location save.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Public Class Request_CompanyLocation_Save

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

    Private intEditMode As Integer
    <DataMember()>
    Public Property EditMode() As Integer
        Get
            Return intEditMode
        End Get
        Set(ByVal value As Integer)
            intEditMode = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing gives False, so the address check is off unless set.
    ''' </summary>
    Private boolAddressCheck As Boolean = Nothing
    <DataMember()>
    Public Property AddressCheck() As Boolean
        Get
            Return boolAddressCheck
        End Get
        Set(ByVal value As Boolean)
            boolAddressCheck = value
        End Set
    End Property

    ''' <summary>
    ''' The company ID travels beside the location record. Nothing in this class relates the two.
    ''' </summary>
    Private intCompanyID As Integer
    <DataMember()>
    Public Property CompanyID() As Integer
        Get
            Return intCompanyID
        End Get
        Set(ByVal value As Integer)
            intCompanyID = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned; no check requires a record to go with the request.
    ''' </summary>
    Private objCompanyLocation As tblCompanyLocation_All
    <DataMember()>
    Public Property CompanyLocation() As tblCompanyLocation_All
        Get
            Return objCompanyLocation
        End Get
        Set(ByVal value As tblCompanyLocation_All)
            objCompanyLocation = value
        End Set
    End Property
End Class
