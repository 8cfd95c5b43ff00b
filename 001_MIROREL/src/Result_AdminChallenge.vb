''' <summary>
''' Plain result holder for a numeric status code, a status message and an authentication token,
''' each kept in its own private field behind a pass-through property, with no serialization
''' attributes on any member.
''' </summary>
Public Class Result_AdminChallenge
    Private intStatusCode As Integer
    Private strStatusMessage As String
    Private strAuthToken As String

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

    Public Property AuthToken() As String
        Get
            Return strAuthToken
        End Get
        Set(ByVal value As String)
            strAuthToken = value
        End Set
    End Property
End Class
