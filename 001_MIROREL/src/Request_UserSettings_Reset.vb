' Holds a token, a user ID and the DeleteAll flag; the flag is False when never set.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Public Class Request_UserSettings_Reset
    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember(), Description("Used to determine whether to delete all options for a single company or not.")> _
    Public Property DeleteAll As Boolean

    <DataMember()> _
    Public Property UserID As Integer
End Class
