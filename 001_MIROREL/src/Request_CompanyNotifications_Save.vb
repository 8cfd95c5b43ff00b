' Carries a token, a company ID and a collection of procCompanyNotificationSettingsResult rows
' holding the notification settings to save.
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization

Public Class Request_CompanyNotifications_Save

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
    ''' An ObservableCollection raises CollectionChanged on adds and removals. The field stays
    ''' Nothing until a collection is assigned, so reading it and adding before then fails.
    ''' </summary>
    Private objCol_CompanyNotificationSettings As ObservableCollection(Of procCompanyNotificationSettingsResult)
    <DataMember()>
    Public Property Col_CompanyNotificationSettings() As ObservableCollection(Of procCompanyNotificationSettingsResult)
        Get
            Return objCol_CompanyNotificationSettings
        End Get
        Set(ByVal value As ObservableCollection(Of procCompanyNotificationSettingsResult))
            objCol_CompanyNotificationSettings = value
        End Set
    End Property

End Class
