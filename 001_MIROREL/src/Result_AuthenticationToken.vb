' Returns the outcome of a token request as three plain read/write properties: status code, status
' message and token string. A fresh instance reads StatusCode 0 with both strings Nothing, so a
' consumer should test the status before relying on the token.
Imports System
Imports HL = HelperLibrary

Public Class Result_AuthenticationToken

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    Private strAuthenticationToken As String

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

    Public Property AuthenticationToken() As String
        Get
            Return strAuthenticationToken
        End Get
        Set(ByVal value As String)
            strAuthenticationToken = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class
