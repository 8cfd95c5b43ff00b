' Carries nothing but the caller's authentication token.
Imports System.Runtime.Serialization
Public Class Request_UserAccessRestrictions_Load
    <DataMember()> _
    Public Property AuthenticationToken As String
End Class
