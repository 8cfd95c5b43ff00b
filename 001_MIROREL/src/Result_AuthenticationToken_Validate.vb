' Reports the result of a token check as a status code, a message and a last-update value.
Imports System
Imports HL = HelperLibrary

Public Class Result_AuthenticationToken_Validate

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' Kept as a String rather than a DateTime, so no parsing or culture handling happens here. The
    ''' consumer must parse whatever text the producer wrote and handle Nothing.
    ''' </summary>
    Private strLastUpdateDate As String

#End Region

#Region "Class Properties"

    Public Property StatusCode() As Integer
        Get
            Return intStatusCode
        End Get
        Set(ByVal value As Integer)
            intStatusCode = value
        End Set
    End Property

    Public Property StatusMessage() As String
        Get
            Return strStatusMessage
        End Get
        Set(ByVal value As String)
            strStatusMessage = value
        End Set
    End Property

    Public Property LastUpdateDate() As String
        Get
            Return strLastUpdateDate
        End Get
        Set(ByVal value As String)
            strLastUpdateDate = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class
