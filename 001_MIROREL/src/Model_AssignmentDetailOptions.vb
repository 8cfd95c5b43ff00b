' Data contract for one assignment-detail option: a child setting ID, a display name and an
' enabled flag, each exposed as a serialized property.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Model_AssignmentDetailOptions
    ''' <summary>
    ''' Initialized to 0 explicitly. The other two fields keep their type defaults, Nothing and
    ''' False, until they are set.
    ''' </summary>
    Private intChildSettingID As Integer = 0
    Private strAssignmentDetailName As String
    Private boolEnabled As Boolean

    <DataMember()> _
    Public Property ChildSettingID() As Integer
        Get
            Return intChildSettingID
        End Get
        Set(value As Integer)
            intChildSettingID = value
        End Set
    End Property

    <DataMember()> _
    Public Property AssignmentDetailName() As String
        Get
            Return strAssignmentDetailName
        End Get
        Set(value As String)
            strAssignmentDetailName = value
        End Set
    End Property

    <DataMember()> _
    Public Property Enabled() As Boolean
        Get
            Return boolEnabled
        End Get
        Set(value As Boolean)
            boolEnabled = value
        End Set
    End Property

End Class
