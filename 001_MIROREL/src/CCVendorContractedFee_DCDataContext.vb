' Provides a LINQ to SQL DataContext that exposes two vendor contracted fee tables, mapped from
' attributes on their entity classes through one shared AttributeMappingSource. Its constructors
' mirror the no-invoice-days context: one reads a configured connection string, others take a
' connection string or an IDbConnection, and the last two also replace the mapping source.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.Database(Name:="BrivaNo_Test")>  _
Public Class CCVendorContractedFee_DCDataContext
	Inherits System.Data.Linq.DataContext

	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

	Public Sub New()
		' This reads BrivaNoConnectionString, not the setting used by the no-invoice-days
		' context, even though both carry the same Database name.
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
	''' Both table properties belong to the same context, so pending changes on either are sent
	''' together by a single SubmitChanges call.
	''' </summary>
	Public ReadOnly Property tblCCVendorContractedFee_Alls() As System.Data.Linq.Table(Of tblCCVendorContractedFee_All)
		Get
			Return Me.GetTable(Of tblCCVendorContractedFee_All)
		End Get
	End Property

	Public ReadOnly Property tblCCVendorContractedFee_Lists() As System.Data.Linq.Table(Of tblCCVendorContractedFee_List)
		Get
			Return Me.GetTable(Of tblCCVendorContractedFee_List)
		End Get
	End Property
End Class
