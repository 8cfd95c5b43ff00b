' Carries a token, a client company ID, an edit mode, a related outsource user ID and a note for
' one save request. The class has no DataContract attribute, so its DataMember marks do not select
' members. Each value is stored unchecked.
Imports System.Runtime.Serialization
Public Class Request_CompanyDNUL_Save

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

    ''' <summary>
    ''' EditMode is a Short here, while other save requests use Integer or the
    ''' Enums_SoltaZo.EditMode enum, so it cannot hold a value above 32767.
    ''' </summary>
    Private intEditMode As Short
    <DataMember()>
    Public Property EditMode() As Short
        Get
            Return intEditMode
        End Get
        Set(ByVal value As Short)
            intEditMode = value
        End Set
    End Property

    ''' <summary>
    ''' Reads 0 when unset, like the client company ID.
    ''' </summary>
    Private intRelatedOutsourceUsersID As Integer
    <DataMember()>
    Public Property RelatedOutsourceUsersID() As Integer
        Get
            Return intRelatedOutsourceUsersID
        End Get
        Set(ByVal value As Integer)
            intRelatedOutsourceUsersID = value
        End Set
    End Property

    ''' <summary>
    ''' The note is free text with no length check and is Nothing when unset.
    ''' </summary>
    Private strNote As String
    <DataMember()>
    Public Property Note() As String
        Get
            Return strNote
        End Get
        Set(ByVal value As String)
            strNote = value
        End Set
    End Property

End Class
