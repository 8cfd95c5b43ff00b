' Carries a token, a company ID and a collection of Model_UserOptionsCompany entries to save for
' that company.
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization

Public Class Request_CompanyMaintenanceOptions_Save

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
    ''' The field starts as Nothing, not as an empty collection, so a caller must assign a
    ''' collection before adding options. The getter returns the stored collection itself, so edits
    ''' made through it change this request.
    ''' </summary>
    Private objCol_CompanyMaintenanceOptions As ObservableCollection(Of Model_UserOptionsCompany)
    <DataMember()>
    Public Property Col_CompanyMaintenanceOptions() As ObservableCollection(Of Model_UserOptionsCompany)
        Get
            Return objCol_CompanyMaintenanceOptions
        End Get
        Set(ByVal value As ObservableCollection(Of Model_UserOptionsCompany))
            objCol_CompanyMaintenanceOptions = value
        End Set
    End Property

End Class
