' Opens a LINQ to SQL session over one billing table, exposed as a tracked Table of
' tblRCBilling_All rows that callers query, edit and save through SubmitChanges. All instances
' share one attribute-based mapping source; the other constructors accept a connection string, an
' open connection or a custom mapping.
Option Explicit On
Option Strict On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")> _
Public Class Feat_CreditCardMgmt_DCDataContext
	Inherits DataContext

	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

	Public Sub New()
		' This context reads a different settings entry from the notifications context, so the two
		' can point at different databases.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString6, mappingSource)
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

	Public ReadOnly Property tblRCBilling_Alls() As Table(Of tblRCBilling_All)
		Get
			Return Me.GetTable(Of tblRCBilling_All)()
		End Get
	End Property
End Class
