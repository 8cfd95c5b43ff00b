Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.viewIRepoClientBrivaNoClientRelationship, through the existing
''' viewIRepoClientBrivaNoClientRelationship_All.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ViewIRepoClientBrivaNoClientRelationship_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by every instance, so the attribute model is built once and not per context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        ' The context uses the caller's connection, leaving it as open or closed as it found it.
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property viewIRepoClientBrivaNoClientRelationship_Alls() As Table(Of viewIRepoClientBrivaNoClientRelationship_All)
        Get
            ' Queries built on this table go to the view named by the Table attribute of
            ' viewIRepoClientBrivaNoClientRelationship_All.
            Return Me.GetTable(Of viewIRepoClientBrivaNoClientRelationship_All)
        End Get
    End Property
End Class
