' Pairs a user's integer ID with a full name as a two-member data contract; both properties are
' marked DataMember and store values without checks.
Imports System.ServiceModel
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Model_UsersListBox

    Private mintUsersID As Integer
    <DataMember()> _
    Public Property UsersID() As Integer
        Get
            Return mintUsersID
        End Get
        Set(ByVal value As Integer)
            mintUsersID = value
        End Set
    End Property

    ''' <summary>
    ''' The name arrives as one string, so no separate first and last name is kept.
    ''' </summary>
    Private mstrFullName As String
    <DataMember()> _
    Public Property FullName() As String
        Get
            Return mstrFullName
        End Get
        Set(ByVal value As String)
            mstrFullName = value
        End Set
    End Property

End Class
