' Returns a list of companies together with the company-type list and a company-options flag, plus
' a status code and message.
Imports System
Imports System.Collections.ObjectModel
Imports HL = HelperLibrary

Public Class Result_Company_Load

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' Company rows are ViewCompany_RC_List entries. The collection is not created here, so an
    ''' unfilled result has Nothing rather than an empty list to enumerate.
    ''' </summary>
    Private objCol_Companies As ObservableCollection(Of ViewCompany_RC_List)
    ''' <summary>
    ''' Uses the same element type as Col_CompanyTypes in Result_CompanyInfo_Load, so one collection
    ''' can be assigned to both.
    ''' </summary>
    Private objCol_CompanyTypes As ObservableCollection(Of tblValidCompanyType_List)
    ''' <summary>
    ''' A plain Boolean that reads False unless the producer sets it; nothing here derives it from
    ''' the lists.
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
    Public Property Col_Companies() As ObservableCollection(Of ViewCompany_RC_List)
        Get
            Return objCol_Companies
        End Get
        Set(ByVal value As ObservableCollection(Of ViewCompany_RC_List))
            objCol_Companies = value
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
