' Carries a token, a company ID and four options that shape a location list: a filter selection
' and a drop-down filter, both typed by Enums_SoltaZo enums, and flags for excluding disabled
' entries and for location options. All values are stored unchecked.
Imports Common
Imports System.Runtime.Serialization

Public Class Request_CompanyLocation_Load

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
            Return intCompanyID
        End Get
        Set(ByVal value As Integer)
            intCompanyID = value
        End Set
    End Property

    ''' <summary>
    ''' Typed by an enum rather than the bare Integer of Request_Company_Load, so under a
    ''' DataContractSerializer only values with a named member can be written.
    ''' </summary>
    Private intFilterSelection As Enums_SoltaZo.FilterSelection
    <DataMember()>
    Public Property FilterSelection() As Enums_SoltaZo.FilterSelection
        Get
            Return intFilterSelection
        End Get
        Set(ByVal value As Enums_SoltaZo.FilterSelection)
            intFilterSelection = value
        End Set
    End Property

    ''' <summary>
    ''' Both Booleans start False, so disabled entries are not excluded unless a caller asks.
    ''' </summary>
    Private boolExcludeDisable As Boolean
    <DataMember()>
    Public Property ExcludeDisable() As Boolean
        Get
            Return boolExcludeDisable
        End Get
        Set(ByVal value As Boolean)
            boolExcludeDisable = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the enum's value 0 until set.
    ''' </summary>
    Private intDropDownFilter As Enums_SoltaZo.DropDownFilter
    <DataMember()>
    Public Property DropDownFilter() As Enums_SoltaZo.DropDownFilter
        Get
            Return intDropDownFilter
        End Get
        Set(ByVal value As Enums_SoltaZo.DropDownFilter)
            intDropDownFilter = value
        End Set
    End Property

    Private boolLocationOptions As Boolean
    <DataMember()>
    Public Property LocationOptions() As Boolean
        Get
            Return boolLocationOptions
        End Get
        Set(ByVal value As Boolean)
            boolLocationOptions = value
        End Set
    End Property

End Class
