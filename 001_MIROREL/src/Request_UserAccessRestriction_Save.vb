' Describes one user access restriction: who it applies to, a date window, several type and
' timezone IDs, and an IP address range whose use is flagged by IsIPRestriction.
Imports System.Runtime.Serialization
Public Class Request_UserAccessRestriction_Save
    <DataMember()> _
    Public Property AuthenticationToken As String
    <DataMember()> _
    Public Property UsersID As Integer
    <DataMember()> _
    Public Property UserTypeID As Integer
    <DataMember()> _
    Public Property ClientID As Integer
    <DataMember()> _
    Public Property ModuleID As Integer
    ''' <summary>
    ''' Nothing here parses these dates; they stay the strings the caller sent.
    ''' </summary>
    <DataMember()> _
    Public Property StartDate As String
    <DataMember()> _
    Public Property EndDate As String
    <DataMember()> _
    Public Property RestrictionTypeID As Integer
    <DataMember()> _
    Public Property AssignmentTypeID As Integer
    <DataMember()> _
    Public Property TimezoneID As Integer
    <DataMember()> _
    Public Property IPRestrictionTypeID As Integer
    ''' <summary>
    ''' The IP range bounds are likewise unchecked strings.
    ''' </summary>
    <DataMember()> _
    Public Property StartIPAddress As String
    <DataMember()> _
    Public Property EndIPAddress As String
    <DataMember()> _
    Public Property IsIPRestriction As Boolean
End Class
