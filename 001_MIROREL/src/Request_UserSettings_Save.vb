' Pairs a user ID with master and child setting IDs and a collection of assignment detail options.
Imports System.Runtime.Serialization
Public Class Request_UserSettings_Save

    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember()> _
    Public Property UsersID As Integer

    <DataMember()> _
    Public Property MasterSettingID As Integer

    <DataMember()> _
    Public Property ChildSettingID As Integer

    ''' <summary>
    ''' As in the company settings request, this collection stays Nothing until it is assigned.
    ''' </summary>
    <DataMember()> _
    Public Property Col_AssignmentDetailOptions As System.Collections.ObjectModel.ObservableCollection(Of Model_AssignmentDetailOptions)

End Class
