' Holds an authentication token and two Integer restriction IDs; an ID that is never set stays 0.
Imports System.Runtime.Serialization
Public Class Request_UserAccessRestriction_Delete
    <DataMember()> _
    Public Property AuthenticationToken As String
    <DataMember()> _
    Public Property UserAccessRestrictionID As Integer
    <DataMember()> _
    Public Property UserIPRestrictionID As Integer
End Class
