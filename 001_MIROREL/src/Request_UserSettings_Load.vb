' Holds a defaults-only flag plus the company and user IDs that go with the token.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Public Class Request_UserSettings_Load
    <DataMember()> _
    Public Property AuthenticationToken As String

    ''' <summary>
    ''' When unset, this Boolean is False, so a full load is the default request.
    ''' </summary>
    <DataMember()> _
    Public Property LoadDefaultOnly As Boolean

    <DataMember(), Description("Used to validate that the company you're editing options for is your company.")> _
    Public Property CompanyID As Integer

    <DataMember()> _
    Public Property UsersID As Integer
End Class
