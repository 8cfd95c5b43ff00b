' Holds a token, an integer rating status, user and platform IDs, and the feedback text itself.
Imports System.Runtime.Serialization
Public Class Request_UserFeedback_Save
    <DataMember()> _
    Public Property AuthenticationToken As String
    <DataMember()> _
    Public Property UserRatingStatus As Integer
    <DataMember()> _
    Public Property UserID As Integer
    <DataMember()> _
    Public Property PlatformID As Integer
    <DataMember()> _
    Public Property Feedback As String

End Class
