Imports System.Runtime.Serialization

''' <summary>
''' User settings reset result. The option lists have the same element types as
''' Result_UserSettings_Load, so the client can redraw the options from this reply.
''' </summary>
Public Class Result_UserSettings_Reset
    <DataMember()>
    Public Property StatusCode() As Integer
    <DataMember()>
    Public Property StatusMessage() As String
    <DataMember()>
    Public Property Col_WindowOptions() As ObjectModel.ObservableCollection(Of tblValidChildSetting_List)
    <DataMember()>
    Public Property Col_AssignmentDetailOptions() As ObjectModel.ObservableCollection(Of Model_AssignmentDetailOptions)
    <DataMember()>
    Public Property Col_PrivateUpdateOptions() As ObjectModel.ObservableCollection(Of tblValidChildSetting_List)
    <DataMember()>
    Public Property Col_PrivateNoteOptions() As ObjectModel.ObservableCollection(Of tblValidChildSetting_List)
End Class
