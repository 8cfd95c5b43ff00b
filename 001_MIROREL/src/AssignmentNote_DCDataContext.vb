' Gives LINQ to SQL access to the tblAssignmentNote_All rows of the BrivaNo_Test database; the
' constructors differ only in where the connection and mapping come from, and rows read or added
' through the table property are written back by SubmitChanges on the same context.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")>  _
Public Class AssignmentNote_DCDataContext
	Inherits DataContext
	
	''' <summary>
	''' Shared across instances so the mapping built from the entity attributes is reused.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As [String])
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As [String], ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblAssignmentNote_Alls() As Table(Of tblAssignmentNote_All)
		Get
			Return Me.GetTable(Of tblAssignmentNote_All)
		End Get
	End Property
End Class
