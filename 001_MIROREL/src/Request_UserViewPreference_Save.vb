Imports System.Runtime.Serialization
''' <summary>
''' Every ID is 0 and MakeDefault is False when left out; PreferenceName can be Nothing.
''' </summary>
Public Class Request_UserViewPreference_Save
    ''' <summary>
    ''' Each property is marked DataMember, so it is carried in the serialized request under its own
    ''' property name.
    ''' </summary>
    <DataMember()> _
    Public Property AuthenticationToken As String

    <DataMember()> _
    Public Property PreferenceName As String

    ''' <summary>
    ''' Because this is a plain Boolean, the receiver cannot tell an omitted flag from an explicit
    ''' False.
    ''' </summary>
    <DataMember()> _
    Public Property MakeDefault As Boolean

    ''' <summary>
    ''' The ID fields are plain Integer rather than Nullable, so an omitted ID and an explicit 0
    ''' look the same.
    ''' </summary>
    <DataMember()> _
    Public Property ClientID As Integer

    <DataMember()> _
    Public Property LocationID As Integer

    <DataMember()> _
    Public Property CompanyLotLocationID As Integer

    <DataMember()> _
    Public Property LotStatusID As Integer

    <DataMember()> _
    Public Property DefaultViewPreferenceTypeID As Integer

    <DataMember()> _
    Public Property UserID As Integer

    <DataMember()> _
    Public Property AssignmentTypeID As Integer

    <DataMember()> _
    Public Property AssignmentStatusID As Integer

End Class
