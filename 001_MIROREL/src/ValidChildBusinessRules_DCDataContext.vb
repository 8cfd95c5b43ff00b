' LINQ to SQL context that opens the database from a connection string or an open connection and
' exposes the child business-rule table. It does so through two read-only properties, both typed
' on tblValidChildBusinessRule_ALL, so either one yields the same entity type and the same rows.
Option Strict On
Option Explicit On

Imports System.Data.Linq.Mapping
Imports System.Data.Linq

<Database(Name:="BrivaNo_Test")> _
Public Class ValidChildBusinessRules_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Attribute-based mapping, shared by every instance built without an explicit mapping source.
    ''' Column mappings come from the Table and Column attributes on the entity class.
    ''' </summary>
    Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        ' The parameterless form reads the connection string from the BrivaNoConnectionString
        ' application setting.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' This overload and the next one use the caller's mapping source instead of the shared
    ''' attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblValidChildBusinessRule_ALLs() As System.Data.Linq.Table(Of tblValidChildBusinessRule_ALL)
        Get
            Return Me.GetTable(Of tblValidChildBusinessRule_ALL)
        End Get
    End Property

    Public ReadOnly Property tblValidChildBusinessRule_Lists() As System.Data.Linq.Table(Of tblValidChildBusinessRule_ALL)
        Get
            Return Me.GetTable(Of tblValidChildBusinessRule_ALL)
        End Get
    End Property
End Class
