' Same LINQ to SQL pattern for county tables: a shared attribute mapping source plus two Table(Of
' T) properties that each return the context's table for one entity class.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Database(Name:="BrivaNo_test")> _
Public Class ValidCounty_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        ' The connection string comes from the BrivaNo setting, like the country context.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        ' Here the mappingSource parameter shadows the shared field, so the caller's source is
        ' used instead of the attribute one.
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public ReadOnly Property tblValidCounty_Alls() As System.Data.Linq.Table(Of tblValidCounty_All)
        Get
            ' GetTable returns the same table object on repeated calls within one context, so
            ' queries and pending inserts through this property share that context's change
            ' tracking.
            Return Me.GetTable(Of tblValidCounty_All)()
        End Get
    End Property
	
    Public ReadOnly Property tblValidCounty_ListBoxes() As System.Data.Linq.Table(Of tblValidCounty_ListBox)
        Get
            Return Me.GetTable(Of tblValidCounty_ListBox)()
        End Get
    End Property
	
	
End Class
