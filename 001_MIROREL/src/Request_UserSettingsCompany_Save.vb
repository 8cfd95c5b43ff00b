' Carries a user's company-level settings: location and user type IDs, integer window and private
' update and note settings, and a collection of assignment detail options.
Imports System.Runtime.Serialization
Public Class Request_UserSettingsCompany_Save

    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember()> _
    Public Property LocationID As Integer

    <DataMember()> _
    Public Property UserTypeID As Integer

    <DataMember()> _
    Public Property UsersID As Integer

    <DataMember()> _
    Public Property WindowSetting As Integer

    <DataMember()> _
    Public Property PrivateUpdate As Integer

    <DataMember()> _
    Public Property PrivateNote As Integer

    ''' <summary>
    ''' The collection is never created here, so it is Nothing unless the caller assigns one.
    ''' </summary>
    <DataMember()> _
    Public Property Col_AssignmentDetailOptions As System.Collections.ObjectModel.ObservableCollection(Of Model_AssignmentDetailOptions)

End Class
