' Returns two vendor lists for a company, Col_Vendors and Col_DoNotUseVendors, plus the usual
' status code and message. Both lists share the element type Model_CompanyVendorList, so an entry
' can move between them without conversion. The class does not check that an entry appears in only
' one of them.
Imports System
Imports System.Collections.ObjectModel
Imports HL = HelperLibrary

Public Class Result_CompanyDNUL_Load

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' Unlike the lookup lists on Result_Authenticate, these collections are not created up front.
    ''' They read Nothing until the producer assigns them, so a consumer must check before
    ''' enumerating, for example on a result where only the status was set.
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
