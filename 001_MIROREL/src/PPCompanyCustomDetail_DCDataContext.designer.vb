Option Strict On
Option Explicit On


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class PPCompanyCustomDetail_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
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
	
	Public ReadOnly Property tblPPCompanyCustomDetail_Alls() As System.Data.Linq.Table(Of tblPPCompanyCustomDetail_All)
		Get
			Return Me.GetTable(Of tblPPCompanyCustomDetail_All)
		End Get
	End Property
	
	Public ReadOnly Property tblPPCompanyCustomDetail_Counts() As System.Data.Linq.Table(Of tblPPCompanyCustomDetail_Count)
		Get
			Return Me.GetTable(Of tblPPCompanyCustomDetail_Count)
		End Get
	End Property
End Class
