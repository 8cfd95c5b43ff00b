' Defines two company requests, each starting with an authentication token string.
' Request_Company_Load names a company and two integer filters. Request_Company_Save carries an
' edit mode, two Boolean options, the company, person and person-phone records, and an image as
' raw bytes. Neither class has a DataContract attribute, so the DataMember marks do not select
' members, and every property stores its value as given.
Imports System.Runtime.Serialization

Public Class Request_Company_Load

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

    Private intCompanyID As Integer
    <DataMember()>
    Public Property CompanyID() As Integer
        Get
            Return Me.intCompanyID
        End Get
        Set(ByVal value As Integer)
            Me.intCompanyID = value
        End Set
    End Property

    ''' <summary>
    ''' FilterSelection is a bare Integer here, whereas Request_CompanyLocation_Load types its
    ''' filter with the Enums_SoltaZo.FilterSelection enum, so no named range applies to this value.
    ''' </summary>
    Private intFilterSelection As Integer
    <DataMember()>
    Public Property FilterSelection() As Integer
        Get
            Return intFilterSelection
        End Get
        Set(ByVal value As Integer)
            intFilterSelection = value
        End Set
    End Property

    ''' <summary>
    ''' Like FilterSelection, this filter reads 0 when unset.
    ''' </summary>
    Private intCompanyTypeFilter As Integer
    <DataMember()>
    Public Property CompanyTypeFilter() As Integer
        Get
            Return Me.intCompanyTypeFilter
        End Get
        Set(ByVal value As Integer)
            Me.intCompanyTypeFilter = value
        End Set
    End Property

End Class

Public Class Request_Company_Save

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
    ''' EditMode is a plain Integer, so callers pass the number directly and no enum limits its
    ''' range.
    ''' </summary>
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
    ''' Assigning Nothing makes both Boolean options False, so each stays off unless a caller sets
    ''' it.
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

    Private boolAddAsLocation As Boolean = Nothing
    <DataMember()>
    Public Property AddAsLocation() As Boolean
        Get
            Return boolAddAsLocation
        End Get
        Set(ByVal value As Boolean)
            boolAddAsLocation = value
        End Set
    End Property

    ''' <summary>
    ''' The company, person and phone records start as Nothing, so a save that fills only some of
    ''' them sends the rest as Nothing.
    ''' </summary>
    Private objCompany As tblCompany_ALL
    <DataMember()>
    Public Property Company() As tblCompany_ALL
        Get
            Return objCompany
        End Get
        Set(ByVal value As tblCompany_ALL)
            objCompany = value
        End Set
    End Property

    Private objPerson As tblPerson_ALL
    <DataMember()>
    Public Property Person() As tblPerson_ALL
        Get
            Return objPerson
        End Get
        Set(ByVal value As tblPerson_ALL)
            objPerson = value
        End Set
    End Property

    Private objPersonPhoneNumber As tblPersonPhoneNumber_ALL
    <DataMember()>
    Public Property PersonPhoneNumber() As tblPersonPhoneNumber_ALL
        Get
            Return objPersonPhoneNumber
        End Get
        Set(ByVal value As tblPersonPhoneNumber_ALL)
            objPersonPhoneNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The image is a raw byte array with no size or format check in this class, and it is Nothing
    ''' when unset.
    ''' </summary>
    Private byteCompanyImage() As Byte
    <DataMember()>
    Public Property CompanyImage() As Byte()
        Get
            Return byteCompanyImage
        End Get
        Set(ByVal value() As Byte)
            byteCompanyImage = value
        End Set
    End Property
End Class
