Imports System
Imports System.Collections.ObjectModel
Imports HL = HelperLibrary

''' <summary>
''' Same fields as Result_CompanyDNUL_Load, but a separate class. A field added to one does not
''' appear in the other, and both vendor lists start as Nothing.
''' </summary>
Public Class Result_CompanyDNUL_Save

#Region "Class Level Variables"

    ''' <summary>
    ''' StatusCode reads 0 and StatusMessage reads Nothing until a caller sets them.
    ''' </summary>
    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' The two collections are independent objects, and nothing here stops a vendor from appearing
    ''' in both or moves one between them.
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

    ''' <summary>
    ''' The setter swaps the whole collection reference, and this class raises no property change
    ''' notice, so handlers on the old collection's CollectionChanged do not follow the new one.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_Vendors() As ObservableCollection(Of Model_CompanyVendorList)
        Get
            ' The getter returns the stored reference itself, so a caller who adds or removes
            ' items changes this object's list directly.
            Return objCol_Vendors
        End Get
        Set(ByVal value As ObservableCollection(Of Model_CompanyVendorList))
            objCol_Vendors = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Col_DoNotUseVendors() As ObservableCollection(Of Model_CompanyVendorList)
        Get
            ' This also returns the stored reference, and it is Nothing until a collection is
            ' assigned.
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
