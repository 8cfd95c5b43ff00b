' Carries a token, an edit mode and three IDs (company, company location and user) for one save
' request, with no check on any value.
Imports System.Runtime.Serialization

Public Class Request_CompanyLocation_CSR_Save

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
    ''' EditMode is a bare Integer, unlike the Enums_SoltaZo.EditMode enum used by
    ''' Request_AuthenticationToken_Save.
    ''' </summary>
    Private intEditMode As Integer
    <DataMember()>
    Public Property EditMode() As Integer
        Get
            Return intEditMode
        End Get
        Set(ByVal value As Integer)
            intEditMode = value
        End Set
    End Property

    Private intCompanyID As Integer
    <DataMember()>
    Public Property CompanyID() As Integer
        Get
            Return intCompanyID
        End Get
        Set(value As Integer)
            intCompanyID = value
        End Set
    End Property

    Private intCompanyLocationID As Integer
    <DataMember()>
    Public Property CompanyLocationID() As Integer
        Get
            Return intCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            intCompanyLocationID = value
        End Set
    End Property

    ''' <summary>
    ''' Reads 0 when unset, like each ID here.
    ''' </summary>
    Private intUserID As Integer
    <DataMember()>
    Public Property UserID() As Integer
        Get
            Return intUserID
        End Get
        Set(ByVal value As Integer)
            intUserID = value
        End Set
    End Property

End Class
