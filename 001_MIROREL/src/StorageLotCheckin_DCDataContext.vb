' Gives LINQ to SQL access to two storage-lot check-in tables, with mappings read from the
' attributes on the entity classes. Each constructor passes a connection and a mapping source to
' the base DataContext, and the two table properties return typed tables for querying and change
' submission.
Imports System.Data.SqlClient
Imports System.Web
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Database(Name:="BrivaNo_Test")>  _
Public Class StorageLotCheckin_DCDataContext
    Inherits DataContext
    ''' <summary>
    ''' One shared attribute mapping source serves every instance built without an explicit one, so
    ''' the mapping attributes are read only once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource
    Public Sub New()
        ' The parameterless form takes its connection string from the application settings.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    ''' <summary>
    ''' Here the parameter hides the shared field, so the mapping source the caller passes is the
    ''' one used.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    Public Sub New(ByVal connection As IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    Public ReadOnly Property tblStorageLotCheckin_Alls() As Table(Of tblStorageLotCheckin_All)
        Get
            Return Me.GetTable(Of tblStorageLotCheckin_All)
        End Get
    End Property
    Public ReadOnly Property tblStorageLotCheckin_Lists() As Table(Of tblStorageLotCheckin_List)
        Get
            Return Me.GetTable(Of tblStorageLotCheckin_List)
        End Get
    End Property
End Class
