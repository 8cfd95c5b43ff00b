' Gives LINQ to SQL access to two tables through one data context, with the mapping read from
' attributes on the entity classes. Callers pick a constructor to supply the connection, and the
' parameterless one takes the connection string from application settings.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidACAType_DCDataContext
    Inherits System.Data.Linq.DataContext

	''' <summary>
	''' Shared so the attribute mapping is built once and reused by every context made through the
	''' first three constructors.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource

	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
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

	Public ReadOnly Property tblValidACAType_Alls() As System.Data.Linq.Table(Of tblValidACAType_All)
		Get
			Return Me.GetTable(Of tblValidACAType_All)
		End Get
	End Property

	Public ReadOnly Property tblValidACAType_Lists() As System.Data.Linq.Table(Of tblValidACAType_List)
		Get
			Return Me.GetTable(Of tblValidACAType_List)
		End Get
	End Property
End Class
