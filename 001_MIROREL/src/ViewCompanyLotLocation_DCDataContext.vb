Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.Database(Name:="BrivaNo_test")>  _
Partial Public Class ViewCompanyLotLocation_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' A LINQ to SQL data context exposing two mapped tables, viewCompanyLotLocation_ALL and
	''' viewCompanyLotLocation_List, each served through GetTable over the context's connection.
	''' Every constructor passes straight to DataContext and then calls OnCreated, a partial hook
	''' that does nothing unless another partial part implements it. The shared
	''' AttributeMappingSource, built once, reads mapping metadata from the entity classes'
	''' attributes and serves every instance not given its own source.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
    ''' <summary>
    ''' Reads BrivaNoConnectionString, not the BrivaNo_TestConnectionString used by
    ''' ViewCompanyLocationDisplayInfoCheck_DCDataContext. The two contexts can therefore reach
    ''' different databases. The Database attribute's name applies only when the connection string
    ''' names none.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    ''' <summary>
    ''' Here the mappingSource parameter shadows the shared field, so the caller's source is used
    ''' instead.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated()
    End Sub

    Partial Private Sub OnCreated()
    End Sub

    ''' <summary>
    ''' Queries built on this table run only when enumerated, through the context's connection.
    ''' </summary>
    Public ReadOnly Property viewCompanyLotLocation_ALLs() As System.Data.Linq.Table(Of viewCompanyLotLocation_ALL)
        Get
            Return Me.GetTable(Of viewCompanyLotLocation_ALL)
        End Get
    End Property

    Public ReadOnly Property viewCompanyLotLocation_Lists() As System.Data.Linq.Table(Of viewCompanyLotLocation_List)
        Get
            Return Me.GetTable(Of viewCompanyLotLocation_List)
        End Get
    End Property
End Class
