' Defines a LINQ to SQL DataContext exposing one table, tblArchiveData_Alls. Its constructors take
' the connection from a setting or from the caller, optionally with a caller-given mapping source.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ArchiveData_DCDataContext
	Inherits System.Data.Linq.DataContext

	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		' Reads the BrivaNo_TestConnectionString3 setting, not BrivaNoConnectionString, so this
		' context can point at a different database.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The parameter hides the shared mappingSource field, so the caller's mapping source is used.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable hands back the context's Table(Of tblArchiveData_All), the starting point for
	''' queries and inserts of that type.
	''' </summary>
	Public ReadOnly Property tblArchiveData_Alls() As System.Data.Linq.Table(Of tblArchiveData_All)
		Get
			Return Me.GetTable(Of tblArchiveData_All)
		End Get
	End Property
End Class
