' Carries a token, an edit mode and three IDs (client company, company location and user) for a
' services save.
Imports System.Runtime.Serialization
Public Class Request_CompanyServices_Save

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
    ''' The fields match Request_CompanyLocation_CSR_Save except that the company field here is
    ''' named ClientCompanyID instead of CompanyID.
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

    Private intClientCompanyID As Integer
    <DataMember()>
    Public Property ClientCompanyID() As Integer
        Get
            Return intClientCompanyID
        End Get
        Set(ByVal value As Integer)
            intClientCompanyID = value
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
    ''' Reads 0 when unset, like each ID here, and nothing checks that the user exists.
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
