' Holds a token and a default view preference type ID.
Imports System.Runtime.Serialization
Public Class Request_UserViewPreference_Load
    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember()> _
    Public Property DefaultViewPreferenceTypeID As Integer
End Class
