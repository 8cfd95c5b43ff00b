' Defines two password restriction requests that share a token field. One deletes a single
' restriction detail by its ID; the other saves a collection of
' Model_CompanyPasswordRestriction_Save entries. Neither class has a DataContract attribute.
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization

Public Class Request_CompanyPasswordRestriction_Delete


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
    ''' Names a single detail, so deleting several details takes several requests.
    ''' </summary>
    Private intPasswordRestrictionDetailID As Integer
    <DataMember()>
    Public Property PasswordRestrictionDetailID() As Integer
        Get
            Return intPasswordRestrictionDetailID
        End Get
        Set(ByVal value As Integer)
            intPasswordRestrictionDetailID = value
        End Set
    End Property

End Class

''' <summary>
''' Unlike the company-level save requests, this one carries no company ID of its own.
''' </summary>
Public Class Request_CompanyPasswordRestriction_Save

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
    ''' Nothing until assigned. The getter hands back the stored collection, not a copy.
    ''' </summary>
    Private objCol_CompanyPasswordRestriction_Save As ObservableCollection(Of Model_CompanyPasswordRestriction_Save)
    <DataMember()>
    Public Property Col_CompanyPasswordRestriction_Save() As ObservableCollection(Of Model_CompanyPasswordRestriction_Save)
        Get
            Return objCol_CompanyPasswordRestriction_Save
        End Get
        Set(ByVal value As ObservableCollection(Of Model_CompanyPasswordRestriction_Save))
            objCol_CompanyPasswordRestriction_Save = value
        End Set
    End Property

End Class
