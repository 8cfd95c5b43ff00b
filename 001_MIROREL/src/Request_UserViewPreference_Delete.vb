' Holds a token and the ID of one default view preference.
Imports System.Runtime.Serialization
Public Class Request_UserViewPreference_Delete
    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember()> _
    Public Property DefaultViewPreferenceID As Integer
End Class
