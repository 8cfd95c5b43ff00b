' Returns a title and a list of company maintenance options, with the usual status code and
' message. All four properties are plain pass-throughs with no checks.
Imports System
Imports System.Collections.ObjectModel
Imports HL = HelperLibrary

Public Class Result_CompanyMaintenanceOptions_Load

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    Private strOptionsTitle As String
    ''' <summary>
    ''' Shares Model_UserOptionsCompany with the company-options list in
    ''' Result_CompanyInfoOptions_Load, so the same rows can serve both. The collection is not
    ''' created up front and reads Nothing until assigned.
    ''' </summary>
    Private objCol_CompanyMaintenanceOptions As ObservableCollection(Of Model_UserOptionsCompany)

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
    Public Property Col_CompanyMaintenanceOptions() As ObservableCollection(Of Model_UserOptionsCompany)
        Get
            Return objCol_CompanyMaintenanceOptions
        End Get
        Set(ByVal value As ObservableCollection(Of Model_UserOptionsCompany))
            objCol_CompanyMaintenanceOptions = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class
