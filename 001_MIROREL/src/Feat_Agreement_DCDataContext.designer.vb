Imports System.Data.Linq.Mapping


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class Feat_Agreement_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
 		#Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
 		#End Region
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString1, mappingSource)
 			OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
 			OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
 			OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
 			OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
 			OnCreated
	End Sub
	
	Public ReadOnly Property tblAgreementLog_Alls() As System.Data.Linq.Table(Of tblAgreementLog_All)
		Get
			Return Me.GetTable(Of tblAgreementLog_All)
		End Get
	End Property
	
	Public ReadOnly Property tblAgreementLog_Lists() As System.Data.Linq.Table(Of tblAgreementLog_List)
		Get
			Return Me.GetTable(Of tblAgreementLog_List)
		End Get
	End Property
	
	Public ReadOnly Property tblValidAgreementType_Lists() As System.Data.Linq.Table(Of tblValidAgreementType_List)
		Get
			Return Me.GetTable(Of tblValidAgreementType_List)
		End Get
	End Property
	
	Public ReadOnly Property tblValidAgreementType_Alls() As System.Data.Linq.Table(Of tblValidAgreementType_All)
		Get
			Return Me.GetTable(Of tblValidAgreementType_All)
		End Get
	End Property
End Class
