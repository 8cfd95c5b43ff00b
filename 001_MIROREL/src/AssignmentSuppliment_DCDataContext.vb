' Gives LINQ to SQL access to rows of the tblAssignmentSuppliment_All entity through a single
' table property, with the same set of constructors as the other context.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Database(Name:="BrivaNo_Test")> _
Public Class AssignmentSuppliment_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter shadows the shared field, so this overload uses whatever mapping
	''' the caller passes instead of the attribute mapping.
	''' </summary>
	Public Sub New(connection As String, mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(connection As System.Data.IDbConnection, mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblAssignmentSuppliment_Alls() As System.Data.Linq.Table(Of tblAssignmentSuppliment_All)
		Get
			Return Me.GetTable(Of tblAssignmentSuppliment_All)
		End Get
	End Property
End Class
