' Returns a company-information payload: a status code and message, eight tooltip texts, one
' company contact record, the company's locations, the list of company types and a company-options
' flag. All properties are plain pass-throughs with no validation. Every reference field starts as
' Nothing, so a consumer has to handle unset parts, for example when the producer sets only the
' status. The Boolean flag reads False unless assigned.
Imports System
Imports System.Collections.ObjectModel
Imports HL = HelperLibrary

Public Class Result_CompanyInfo_Load

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' There are eight separate tooltip strings, each named after the value it accompanies. Each is
    ''' free text stored as given and reads Nothing until set, so the consumer sees an unset tooltip
    ''' differently from an empty one.
    ''' </summary>
    Private strCompanyNameTooltip As String
    Private strAddressTooltip As String
    Private strCompanyPhoneTooltip As String
    Private strFirstNameTooltip As String
    Private strLastNameTooltip As String
    Private strPhoneTypeTooltip As String
    Private strContactPhoneTooltip As String
    Private strEmailTooltip As String
    ''' <summary>
    ''' A single record rather than a list. It is Nothing until assigned, so reading its members on
    ''' an unfilled result throws a null reference error.
    ''' </summary>
    Private objCompanyContact As ViewCompany_RC_ALL
    ''' <summary>
    ''' Locations here use tblCompanyLocation_ListBox. This differs from the location element type
    ''' in Result_Authenticate, so the two lists cannot be assigned to each other.
    ''' </summary>
    Private objCol_CompanyLocations As ObservableCollection(Of tblCompanyLocation_ListBox)
    ''' <summary>
    ''' Uses the same element type as Col_CompanyTypes in Result_Company_Load, so one collection can
    ''' be assigned to both results.
    ''' </summary>
    Private objCol_CompanyTypes As ObservableCollection(Of tblValidCompanyType_List)
    ''' <summary>
    ''' Defaults to False when the producer does not set it; nothing in the class derives it from
    ''' the other fields.
    ''' </summary>
    Private boolCompanyOptions As Boolean

#End Region

#Region "Class Properties"

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatusCode() As Integer
        Get
            Return intStatusCode
        End Get
        Set(ByVal value As Integer)
            intStatusCode = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatusMessage() As String
        Get
            Return strStatusMessage
        End Get
        Set(ByVal value As String)
            strStatusMessage = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CompanyNameTooltip() As String
        Get
            Return strCompanyNameTooltip
        End Get
        Set(ByVal value As String)
            strCompanyNameTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property AddressTooltip() As String
        Get
            Return strAddressTooltip
        End Get
        Set(ByVal value As String)
            strAddressTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CompanyPhoneTooltip() As String
        Get
            Return strCompanyPhoneTooltip
        End Get
        Set(ByVal value As String)
            strCompanyPhoneTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FirstNameTooltip() As String
        Get
            Return strFirstNameTooltip
        End Get
        Set(ByVal value As String)
            strFirstNameTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property LastNameTooltip() As String
        Get
            Return strLastNameTooltip
        End Get
        Set(ByVal value As String)
            strLastNameTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PhoneTypeTooltip() As String
        Get
            Return strPhoneTypeTooltip
        End Get
        Set(ByVal value As String)
            strPhoneTypeTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ContactPhoneTooltip() As String
        Get
            Return strContactPhoneTooltip
        End Get
        Set(ByVal value As String)
            strContactPhoneTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EmailTooltip() As String
        Get
            Return strEmailTooltip
        End Get
        Set(ByVal value As String)
            strEmailTooltip = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CompanyContact() As ViewCompany_RC_ALL
        Get
            Return objCompanyContact
        End Get
        Set(ByVal value As ViewCompany_RC_ALL)
            objCompanyContact = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_CompanyLocations() As ObservableCollection(Of tblCompanyLocation_ListBox)
        Get
            Return objCol_CompanyLocations
        End Get
        Set(ByVal value As ObservableCollection(Of tblCompanyLocation_ListBox))
            objCol_CompanyLocations = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_CompanyTypes() As ObservableCollection(Of tblValidCompanyType_List)
        Get
            Return objCol_CompanyTypes
        End Get
        Set(ByVal value As ObservableCollection(Of tblValidCompanyType_List))
            objCol_CompanyTypes = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CompanyOptions() As Boolean
        Get
            Return boolCompanyOptions
        End Get
        Set(ByVal value As Boolean)
            boolCompanyOptions = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class
