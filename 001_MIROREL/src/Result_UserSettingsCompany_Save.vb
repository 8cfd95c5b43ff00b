Imports System.Runtime.Serialization

''' <summary>
''' Status-only result for saving the settings of a company's users.
''' </summary>
Public Class Result_UserSettingsCompany_Save
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
End Class
