' Reports a new-password request as a status code and message, nothing more. A fresh instance
' reads StatusCode 0 and StatusMessage Nothing until the producer fills them.
Imports System
Imports HL = HelperLibrary

Public Class Result_NewPassword

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String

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

#End Region

#Region "Class Methods"

#End Region

End Class
