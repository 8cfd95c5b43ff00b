' Holds a token, a login count, a rating status, and user and platform IDs, but no feedback text.
Imports System.Runtime.Serialization
Public Class Request_UserFeedback_Load
    <DataMember()> _
    Public Property AuthenticationToken As String
    <DataMember()> _
    Public Property NumberOfLogins As Integer
    <DataMember()> _
    Public Property UserRatingStatus As Integer
    <DataMember()> _
    Public Property UserID As Integer
    <DataMember()> _
    Public Property PlatformID As Integer
End Class
