' Returns a status code and message together with lists of company types and of companies.
Imports System.Runtime.Serialization

Public Class Result_Administration
    <DataMember()> _
    Public Property StatusCode As Integer

    <DataMember()> _
    Public Property StatusMessage As String

    ''' <summary>
    ''' Each collection is created by its property initializer, so a new result starts with empty
    ''' lists rather than Nothing; unlike the status members, none carries DataMember.
    ''' </summary>
    Public Property Col_CompanyType As New System.Collections.ObjectModel.ObservableCollection(Of tblValidCompanyType_List)

    Public Property Col_Company As New System.Collections.ObjectModel.ObservableCollection(Of tblCompany_ListBox)

    Public Property Col_CurrentRedemptionFeeCompanies As New System.Collections.ObjectModel.ObservableCollection(Of tblCompany_ListBox)

    Public Property Col_CurrentDoNotCallOptions As New System.Collections.ObjectModel.ObservableCollection(Of tblCompany_ListBox)
End Class
