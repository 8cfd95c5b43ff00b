Imports System.Runtime.Serialization

''' <summary>
''' View preference delete result. Carries the view preferences of the affected type back with
''' the status.
''' </summary>
Public Class Result_UserViewPreference_Delete
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    <DataMember()>
    Public Property Col_ViewPreferences() As ObjectModel.ObservableCollection(Of Model_ViewPreference)
End Class
