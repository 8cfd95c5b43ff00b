' Names a user by ID, with an Integer edit mode and a first-time-user flag alongside the token.
Imports System.Runtime.Serialization
Public Class Request_UserInfo_Load
    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember()> _
    Public Property EditMode As Integer

    <DataMember()> _
    Public Property UserID As Integer

    <DataMember()> _
    Public Property FirstTimeUsers As Boolean
End Class
