Option Strict On
Option Explicit On



<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class Feat_AutoSignUp_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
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
	
	Public ReadOnly Property tblAutoSignupCompany_Lists() As System.Data.Linq.Table(Of tblAutoSignupCompany_List)
		Get
			Return Me.GetTable(Of tblAutoSignupCompany_List)
		End Get
	End Property
	
	Public ReadOnly Property tblAutoSignupCompany_Alls() As System.Data.Linq.Table(Of tblAutoSignupCompany_All)
		Get
			Return Me.GetTable(Of tblAutoSignupCompany_All)
		End Get
	End Property
End Class
