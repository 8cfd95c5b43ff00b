Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblUserIPRestrictions, through the existing tblUserIPRestriction_All.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class UserIPRestrictions_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared across instances, so the attribute mapping of the entity types is read once and
    ''' reused by every context created afterwards.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Rows come back as tblUserIPRestriction_All objects, mapped by that class's own Table and
    ''' Column attributes.
    ''' </summary>
    Public ReadOnly Property tblUserIPRestriction_Alls() As Table(Of tblUserIPRestriction_All)
        Get
            Return Me.GetTable(Of tblUserIPRestriction_All)
        End Get
    End Property
End Class
