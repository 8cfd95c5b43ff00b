' Connects LINQ to SQL to the BrivaNo database and exposes tblAttachment_All rows as a queryable
' table. Every constructor forwards to DataContext, and all but the two overloads that take their
' own MappingSource pass the one shared attribute mapping.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel


<Database(Name:="BrivaNo")> _
Partial Public Class Attachment_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared, so the mapping model read from the Table and Column attributes is built once and
	''' reused by every context instance.
	''' </summary>
	Shared mappingSource As MappingSource = New AttributeMappingSource
	
	Public Sub New() 
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString2, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String) 
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection) 
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource) 
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource) 
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblAttachment_Alls() As System.Data.Linq.Table(Of tblAttachment_All)
		Get 
			Return Me.GetTable(Of tblAttachment_All)
		End Get 
	End Property 
	
End Class 
