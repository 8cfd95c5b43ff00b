' Defines the load and save requests for company special rules. The load names a company by ID
' with a token. The save adds a collection of Model_CompanySpecialRule entries for that company.
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization

Public Class Request_CompanySpecialRules_Load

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
    ''' Reads 0 when unset; the class does not check that a company was named.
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

End Class


''' <summary>
''' Shares the token and company ID fields with the load request and adds the rule collection; the
''' two classes are separate, not related by inheritance.
''' </summary>
Public Class Request_CompanySpecialRules_Save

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
    ''' Nothing until assigned. The getter returns the stored collection itself, so adding through
    ''' it changes this request.
    ''' </summary>
    Private objCol_CompanySpecialRules As ObservableCollection(Of Model_CompanySpecialRule)
    <DataMember()>
    Public Property Col_CompanySpecialRules() As ObservableCollection(Of Model_CompanySpecialRule)
        Get
            Return objCol_CompanySpecialRules
        End Get
        Set(ByVal value As ObservableCollection(Of Model_CompanySpecialRule))
            objCol_CompanySpecialRules = value
        End Set
    End Property
End Class
