Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Partial Public Class AssetConditionReportSupliment_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
  Public sub new()
    MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    OnCreated
  End sub

  Public sub new(connection As String)
    MyBase.New(connection, mappingSource)
    OnCreated
  End sub

  Public sub new(connection As System.Data.IDbConnection)
    MyBase.New(connection, mappingSource)
    OnCreated
  End sub

  Public sub new(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
    OnCreated
  End sub

  Public sub new(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
    OnCreated
  End sub

	Partial Private Sub OnCreated()
	End Sub
	
	Public ReadOnly Property tblAssetConditionReportSuppliment_Alls() As Global.System.Data.Linq.Table(Of tblAssetConditionReportSuppliment_All)
		Get
			Return Me.GetTable(Of tblAssetConditionReportSuppliment_All)
		End Get
	End Property
	
	Public ReadOnly Property tblAssetConditionReportSuppliment_30s() As Global.System.Data.Linq.Table(Of tblAssetConditionReportSuppliment_30)
		Get
			Return Me.GetTable(Of tblAssetConditionReportSuppliment_30)
		End Get
	End Property
End Class
