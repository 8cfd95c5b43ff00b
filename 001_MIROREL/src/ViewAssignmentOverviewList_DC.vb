Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.viewAssignmentOverviewList.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ViewAssignmentOverviewList_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by all instances, as in the other contexts, so the attribute model is built once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        ' A closed connection is opened and closed by the context around each query, while an open
        ' one is left open for the caller to close.
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property viewAssignmentOverviewList_Users() As Table(Of viewAssignmentOverviewList_User)
        Get
            Return Me.GetTable(Of viewAssignmentOverviewList_User)
        End Get
    End Property
End Class

''' <summary>
''' The active assignments, by the user they are assigned to.
''' </summary>
<Table(Name:="dbo.viewAssignmentOverviewList")>
Public Class viewAssignmentOverviewList_User
    ''' <summary>
    ''' This is Nullable because the column has no NOT NULL, so a row from the view can carry no
    ''' user.
    ''' </summary>
    Private _lUsersID As System.Nullable(Of Integer)

    <Column(Storage:="_lUsersID", DbType:="Int")>
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable.Equals compares the values, so two empty values count as equal and the
            ' field is left as it is. With no key column mapped, the context can read these rows
            ' but cannot submit changes for them.
            If (Me._lUsersID.Equals(value) = False) Then
                Me._lUsersID = value
            End If
        End Set
    End Property
End Class
