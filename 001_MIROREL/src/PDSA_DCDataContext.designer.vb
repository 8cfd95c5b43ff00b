Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class PDSA_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
  Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public ReadOnly Property pdsaTableID_Alls() As Global.System.Data.Linq.Table(Of pdsaTableID_All)
		Get
			Return Me.GetTable(Of pdsaTableID_All)
		End Get
	End Property

    Public ReadOnly Property pdsaTableID_Nexts() As Global.System.Data.Linq.Table(Of pdsaTableID_Next)
        Get
            Return Me.GetTable(Of pdsaTableID_Next)
        End Get
    End Property

	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procPDSANextID")>  _
	Public Function procPDSANextID(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="TableName", DbType:="VarChar(100)")> ByVal tableName As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), tableName)
		Return CType(result.ReturnValue,Integer)
	End Function
End Class
