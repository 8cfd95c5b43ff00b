' Opens a LINQ to SQL context whose two tables map onto the same phone number type database table:
' one entity has every column, the other only the key, name and sequence. Queries on either table
' run when they are enumerated, and SubmitChanges on the context writes changes back.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class ValidPhoneNumberTypeDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Built once and shared by every instance, so the mapping read from the entity attributes is
	''' reused instead of being rebuilt for each context.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		' Takes its connection string from the application settings.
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
	
	Public ReadOnly Property tblValidPhoneNumberType_Alls() As System.Data.Linq.Table(Of tblValidPhoneNumberType_All)
		Get
			Return Me.GetTable(Of tblValidPhoneNumberType_All)
		End Get
	End Property
	
	Public ReadOnly Property tblValidPhoneNumberType_ListBoxes() As System.Data.Linq.Table(Of tblValidPhoneNumberType_ListBox)
		Get
			Return Me.GetTable(Of tblValidPhoneNumberType_ListBox)
		End Get
	End Property
	
End Class
