' Describes one phone number for a user as separate country code, area code, number and extension
' strings, plus a numeric phone type and an edit mode.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Public Class Request_UserPhone_Save
    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember()> _
    Public Property EditMode As Integer

    <DataMember(), Description("Phone ID will be sent only when edit mode is update (i.e 2 ). During Save mode PhoneID will be 0.")> _
    Public Property PhoneNumberID As Integer

    <DataMember()> _
    Public Property UserID As Integer

    <DataMember()> _
    Public Property PhoneType As Integer

    ''' <summary>
    ''' The number parts stay separate strings; nothing here joins or validates them.
    ''' </summary>
    <DataMember()> _
    Public Property PhoneNumber As String

    <DataMember()> _
    Public Property CountryCode As String

    <DataMember()> _
    Public Property AreaCode As String

    <DataMember()> _
    Public Property Extension As String
End Class
