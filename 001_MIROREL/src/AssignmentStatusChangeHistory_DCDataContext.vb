' Gives LINQ to SQL access to dbo.tblAssignmentStatusChangeHistory through two entity classes that
' map the same table. A caller builds a context with one of the constructors, then queries or adds
' rows through either table property. SubmitChanges on the context writes them back. The Database
' attribute's name applies only where the connection does not name a database.
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")> _
Public Class AssignmentStatusChangeHistory_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared, so the attribute metadata is read once per entity type and reused by every instance
    ''' of this context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource()

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblAssignmentStatusChangeHistory_1s() As System.Data.Linq.Table(Of tblAssignmentStatusChangeHistory_1)
        Get
            Return Me.GetTable(Of tblAssignmentStatusChangeHistory_1)
        End Get
    End Property

    Public ReadOnly Property tblAssignmentStatusChangeHistory_Alls() As System.Data.Linq.Table(Of tblAssignmentStatusChangeHistory_All)
        Get
            Return Me.GetTable(Of tblAssignmentStatusChangeHistory_All)
        End Get
    End Property
End Class
