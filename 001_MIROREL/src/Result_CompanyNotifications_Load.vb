' Returns a company's notification settings as a list, together with a status code and message.
Imports System
Imports System.Collections.ObjectModel
Imports HL = HelperLibrary

Public Class Result_CompanyNotifications_Load

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' Rows use the same result type as the notification list in Result_CompanyInfoOptions_Load, so
    ''' either result can carry the same collection. It starts as Nothing, not empty, so enumerating
    ''' it before the producer assigns it throws.
    ''' </summary>
    Private objCol_CompanyNotificationSettings As ObservableCollection(Of procCompanyNotificationSettingsResult)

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
    Public Property Col_CompanyNotificationSettings() As ObservableCollection(Of procCompanyNotificationSettingsResult)
        Get
            Return objCol_CompanyNotificationSettings
        End Get
        Set(ByVal value As ObservableCollection(Of procCompanyNotificationSettingsResult))
            objCol_CompanyNotificationSettings = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class
