' Gives LINQ to SQL access to two country tables: the shared attribute mapping source reads the
' entity classes' Table and Column attributes, and each property hands back a Table(Of T) through
' which queries are built and changes are tracked until SubmitChanges.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Database(Name:="BrivaNo_test")> _
Public Class ValidCountryDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Built once and shared by every instance whose constructor does not pass its own mapping
    ''' source, so all such instances use one mapping source object.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        ' The parameterless form takes the connection string from the BrivaNo setting in
        ' application settings.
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
    
    Public ReadOnly Property tblValidCountry_Alls() As System.Data.Linq.Table(Of tblValidCountry_All)
        Get
            Return Me.GetTable(Of tblValidCountry_All)()
        End Get
    End Property
	
    Public ReadOnly Property tblValidCountry_ListBoxes() As System.Data.Linq.Table(Of tblValidCountry_ListBox)
        Get
            Return Me.GetTable(Of tblValidCountry_ListBox)()
        End Get
    End Property
	
	
End Class
