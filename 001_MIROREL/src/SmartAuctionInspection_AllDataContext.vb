' Provides a LINQ to SQL context exposing the tblSmartAuctionInspection_All and
' tblSmartAuctionInspection_Status tables over one connection. Both properties share that
' context's change tracking, so changes to both kinds of entity can be sent in one SubmitChanges.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class SmartAuctionInspection_AllDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Kept per context class and shared across its instances, so the mapping model for both entity
	''' types is built only once.
	''' </summary>
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		' This reads the same BrivaNoConnectionString setting as the auction and run list contexts.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter hides the Shared field, so the caller's mapping is used.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblSmartAuctionInspection_Alls() As Global.System.Data.Linq.Table(Of tblSmartAuctionInspection_All)
		Get
			Return Me.GetTable(Of tblSmartAuctionInspection_All)
		End Get
	End Property
	
	Public ReadOnly Property tblSmartAuctionInspection_Status() As Global.System.Data.Linq.Table(Of tblSmartAuctionInspection_Status)
		Get
			Return Me.GetTable(Of tblSmartAuctionInspection_Status)
		End Get
	End Property
End Class
