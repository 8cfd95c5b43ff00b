Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblUserTimeRestrictions, through the existing tblUserTimeRestrictions_All.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class UserTimeRestriction_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' One AttributeMappingSource serves all instances; the model built from the entity attributes
    ''' is cached there rather than per context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Returns the Table for tblUserTimeRestrictions_All. Queries on it, and inserts or deletes
    ''' queued on it, run only through this context's connection and its SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblUserTimeRestrictions_Alls() As Table(Of tblUserTimeRestrictions_All)
        Get
            Return Me.GetTable(Of tblUserTimeRestrictions_All)
        End Get
    End Property
End Class
