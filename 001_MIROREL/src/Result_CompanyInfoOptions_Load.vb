' Bundles company options data into one response: a title, a list of company options, notification
' settings, one services-settings object and the two vendor lists. Each property is a plain
' pass-through with no checks. Several parts reuse element types from narrower results. The
' notification rows match Result_CompanyNotifications_Load and the vendor lists match
' Result_CompanyDNUL_Load, so a collection built for one of those can be assigned here directly.
' Every reference field starts as Nothing.
Imports System
Imports System.Collections.ObjectModel
Imports HL = HelperLibrary

Public Class Result_CompanyInfoOptions_Load

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' The title is free text stored as given; it reads Nothing until assigned.
    ''' </summary>
    Private strOptionsTitle As String
    ''' <summary>
    ''' Uses the same element type as the list in Result_CompanyMaintenanceOptions_Load, so option
    ''' rows can be shared between the two results.
    ''' </summary>
    Private objCol_CompanyOptions As ObservableCollection(Of Model_UserOptionsCompany)
    Private objCol_CompanyNotificationSettings As ObservableCollection(Of procCompanyNotificationSettingsResult)
    ''' <summary>
    ''' A single object, not a collection. It reads Nothing until assigned, so a consumer must check
    ''' it before reading its members.
    ''' </summary>
    Private objServicesOptions As tblCompanyServiceSetting_List
    ''' <summary>
    ''' Like every collection in this class, the vendor lists start as Nothing rather than empty.
    ''' </summary>
    Private objCol_Vendors As ObservableCollection(Of Model_CompanyVendorList)
    Private objCol_DoNotUseVendors As ObservableCollection(Of Model_CompanyVendorList)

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
    Public Property OptionsTitle() As String
        Get
            Return strOptionsTitle
        End Get
        Set(ByVal value As String)
            strOptionsTitle = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_CompanyOptions() As ObservableCollection(Of Model_UserOptionsCompany)
        Get
            Return objCol_CompanyOptions
        End Get
        Set(ByVal value As ObservableCollection(Of Model_UserOptionsCompany))
            objCol_CompanyOptions = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_CompanyNotificationSettings() As ObservableCollection(Of procCompanyNotificationSettingsResult)
        Get
            Return objCol_CompanyNotificationSettings
        End Get
        Set(ByVal value As ObservableCollection(Of procCompanyNotificationSettingsResult))
            objCol_CompanyNotificationSettings = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ServicesOptions() As tblCompanyServiceSetting_List
        Get
            Return objServicesOptions
        End Get
        Set(ByVal value As tblCompanyServiceSetting_List)
            objServicesOptions = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_Vendors() As ObservableCollection(Of Model_CompanyVendorList)
        Get
            Return objCol_Vendors
        End Get
        Set(ByVal value As ObservableCollection(Of Model_CompanyVendorList))
            objCol_Vendors = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_DoNotUseVendors() As ObservableCollection(Of Model_CompanyVendorList)
        Get
            Return objCol_DoNotUseVendors
        End Get
        Set(ByVal value As ObservableCollection(Of Model_CompanyVendorList))
            objCol_DoNotUseVendors = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class
