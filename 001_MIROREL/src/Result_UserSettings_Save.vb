Imports System.Runtime.Serialization

''' <summary>
''' User settings save result. Col_UserSettings is only filled when the window setting is saved.
''' </summary>
Public Class Result_UserSettings_Save
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    <DataMember()>
    Public Property Col_UserSettings() As ObjectModel.ObservableCollection(Of tblRCSetting_List)
End Class
