<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ValidKeyStatusDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()
	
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
	
	Public ReadOnly Property tblValidKeyStatus_ListBoxes() As System.Data.Linq.Table(Of tblValidKeyStatus_ListBox)
		Get
			Return Me.GetTable(Of tblValidKeyStatus_ListBox)
		End Get
	End Property
	
	Public ReadOnly Property tblValidKeyStatus2_Alls() As System.Data.Linq.Table(Of tblValidKeyStatus2_All)
		Get
			Return Me.GetTable(Of tblValidKeyStatus2_All)
		End Get
	End Property
End Class
