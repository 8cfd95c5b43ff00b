' LINQ to SQL context for the body-type table, with one Table property per entity class mapped
' onto dbo.tblValidBodyType. One property serves the full-column type and one serves the
' three-column list type. Constructors take a connection string, an open connection, or fall back
' to the application setting.
Option Strict On
Option Explicit On

Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Database(Name:="BrivaNo_Test")> _
Public Class ValidStyle_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared across instances and read from the Table and Column attributes on the entity classes.
    ''' The two-argument constructors replace it with the caller's mapping source.
    ''' </summary>
    Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Returns the context's table for the full-column type; queries built on it run only when
    ''' enumerated.
    ''' </summary>
    Public ReadOnly Property tblValidBodyType_Alls() As System.Data.Linq.Table(Of tblValidBodyType_All)
        Get
            Return Me.GetTable(Of tblValidBodyType_All)
        End Get
    End Property

    ''' <summary>
    ''' Same table in the database, seen through the three-column type, so results load only key,
    ''' name and sequence.
    ''' </summary>
    Public ReadOnly Property tblValidBodyType_ListBoxes() As System.Data.Linq.Table(Of tblValidBodyType_ListBox)
        Get
            Return Me.GetTable(Of tblValidBodyType_ListBox)
        End Get
    End Property
End Class
