Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblIRepoCompanyLocationRelationship, through the existing
''' tblIRepoCompanyLocationRelationship_All.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class IRepoCompanyLocationRelationship_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' One AttributeMappingSource serves all instances, so the entity's mapping attributes are read
    ''' once, not per context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblIRepoCompanyLocationRelationship_Alls() As Table(Of tblIRepoCompanyLocationRelationship_All)
        Get
            ' Queries on this table become SQL when enumerated; changes made through it reach
            ' dbo.tblIRepoCompanyLocationRelationship only on SubmitChanges.
            Return Me.GetTable(Of tblIRepoCompanyLocationRelationship_All)
        End Get
    End Property
End Class
