<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Feat_AssignmentActionTaskLog_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
  Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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
	
	Public ReadOnly Property tblAssignmentActionLogs_Lists() As System.Data.Linq.Table(Of tblAssignmentActionLogs_List)
		Get
			Return Me.GetTable(Of tblAssignmentActionLogs_List)
		End Get
	End Property
	
	Public ReadOnly Property tblAssignmentActionHistory_Alls() As System.Data.Linq.Table(Of tblAssignmentActionHistory_All)
		Get
			Return Me.GetTable(Of tblAssignmentActionHistory_All)
		End Get
	End Property
	
	Public ReadOnly Property ViewAssignmentActionsTaskLog_Alls() As System.Data.Linq.Table(Of ViewAssignmentActionsTaskLog_All)
		Get
			Return Me.GetTable(Of ViewAssignmentActionsTaskLog_All)
		End Get
	End Property
	
	Public ReadOnly Property tblAssignmentActionLogs_Alls() As System.Data.Linq.Table(Of tblAssignmentActionLogs_All)
		Get
			Return Me.GetTable(Of tblAssignmentActionLogs_All)
		End Get
	End Property
	
	Public ReadOnly Property tblAssignmentActionsTaskLogs_Alls() As System.Data.Linq.Table(Of tblAssignmentActionsTaskLogs_All)
		Get
			Return Me.GetTable(Of tblAssignmentActionsTaskLogs_All)
		End Get
	End Property
	
	Public ReadOnly Property ViewAssignmentActionsLog3_Alls() As System.Data.Linq.Table(Of ViewAssignmentActionsLog3_All)
		Get
			Return Me.GetTable(Of ViewAssignmentActionsLog3_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewAssignmentActionRules")>  _
Public Class ViewAssignmentActionRule_All
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lCompanyID As Integer
	
	Private _bytVisible As Boolean
	
	Private _iSequence As Short
	
	Private _lAssignmentActionGroup As Short
	
	Private _szKey As String
	
	Private _szTargetURL As String
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _lAssignmentTypeID As Integer
	
	Private _lAssignmentStatusID As Integer
	
	Private _lCompanyTypeID As Integer
	
	Private _lAssignmentActionID As Integer
	
	Private _szAssignmentAction As String
	
	Private _szCompanyType As String
	
	Private _szCompanyName As String
	
	Private _szAssignmentStatus As String
	
	Private _szAssignmentType As String
	
	Private _lAssignmentActionRuleID As Integer
	
	Private _lPlatformTypeID As System.Nullable(Of Byte)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyID() As Integer
		Get
			Return Me._lCompanyID
		End Get
		Set
			If ((Me._lCompanyID = value)  _
						= false) Then
				Me._lCompanyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytVisible", DbType:="Bit NOT NULL")>  _
	Public Property bytVisible() As Boolean
		Get
			Return Me._bytVisible
		End Get
		Set
			If ((Me._bytVisible = value)  _
						= false) Then
				Me._bytVisible = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me._iSequence = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionGroup", DbType:="SmallInt NOT NULL")>  _
	Public Property lAssignmentActionGroup() As Short
		Get
			Return Me._lAssignmentActionGroup
		End Get
		Set
			If ((Me._lAssignmentActionGroup = value)  _
						= false) Then
				Me._lAssignmentActionGroup = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szKey", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szKey() As String
		Get
			Return Me._szKey
		End Get
		Set
			If (String.Equals(Me._szKey, value) = false) Then
				Me._szKey = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTargetURL", DbType:="VarChar(256)")>  _
	Public Property szTargetURL() As String
		Get
			Return Me._szTargetURL
		End Get
		Set
			If (String.Equals(Me._szTargetURL, value) = false) Then
				Me._szTargetURL = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me._szInsertID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me._dtInsertDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentTypeID() As Integer
		Get
			Return Me._lAssignmentTypeID
		End Get
		Set
			If ((Me._lAssignmentTypeID = value)  _
						= false) Then
				Me._lAssignmentTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentStatusID() As Integer
		Get
			Return Me._lAssignmentStatusID
		End Get
		Set
			If ((Me._lAssignmentStatusID = value)  _
						= false) Then
				Me._lAssignmentStatusID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyTypeID() As Integer
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If ((Me._lCompanyTypeID = value)  _
						= false) Then
				Me._lCompanyTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentActionID() As Integer
		Get
			Return Me._lAssignmentActionID
		End Get
		Set
			If ((Me._lAssignmentActionID = value)  _
						= false) Then
				Me._lAssignmentActionID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentAction", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szAssignmentAction() As String
		Get
			Return Me._szAssignmentAction
		End Get
		Set
			If (String.Equals(Me._szAssignmentAction, value) = false) Then
				Me._szAssignmentAction = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyType", DbType:="VarChar(18) NOT NULL", CanBeNull:=false)>  _
	Public Property szCompanyType() As String
		Get
			Return Me._szCompanyType
		End Get
		Set
			If (String.Equals(Me._szCompanyType, value) = false) Then
				Me._szCompanyType = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70)")>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			If (String.Equals(Me._szCompanyName, value) = false) Then
				Me._szCompanyName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentStatus", DbType:="VarChar(50)")>  _
	Public Property szAssignmentStatus() As String
		Get
			Return Me._szAssignmentStatus
		End Get
		Set
			If (String.Equals(Me._szAssignmentStatus, value) = false) Then
				Me._szAssignmentStatus = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentType", DbType:="VarChar(50)")>  _
	Public Property szAssignmentType() As String
		Get
			Return Me._szAssignmentType
		End Get
		Set
			If (String.Equals(Me._szAssignmentType, value) = false) Then
				Me._szAssignmentType = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionRuleID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentActionRuleID() As Integer
		Get
			Return Me._lAssignmentActionRuleID
		End Get
		Set
			If ((Me._lAssignmentActionRuleID = value)  _
						= false) Then
				Me._lAssignmentActionRuleID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlatformTypeID", DbType:="TinyInt")>  _
	Public Property lPlatformTypeID() As System.Nullable(Of Byte)
		Get
			Return Me._lPlatformTypeID
		End Get
		Set
			If (Me._lPlatformTypeID.Equals(value) = false) Then
				Me._lPlatformTypeID = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAssignmentActionGroup")>  _
Public Class tblValidAssignmentActionGroup_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _lAssignmentActionGroupID As Integer
	
	Private _szAssignmentActionGroup As String
	
		Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionGroupID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lAssignmentActionGroupID() As Integer
		Get
			Return Me._lAssignmentActionGroupID
		End Get
		Set
			If ((Me._lAssignmentActionGroupID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionGroupID = value
				Me.SendPropertyChanged("lAssignmentActionGroupID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentActionGroup", DbType:="VarChar(50)")>  _
	Public Property szAssignmentActionGroup() As String
		Get
			Return Me._szAssignmentActionGroup
		End Get
		Set
			If (String.Equals(Me._szAssignmentActionGroup, value) = false) Then
				Me.SendPropertyChanging
				Me._szAssignmentActionGroup = value
				Me.SendPropertyChanged("szAssignmentActionGroup")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentActionLogs")>  _
Public Class tblAssignmentActionLogs_List
	
	Private _lAssignmentActionID As Integer
	
	Private _lAssignmentIdentity As Integer
	
	Private _lStatus As Integer
	
	Private _lTaskCount As System.Nullable(Of Integer)
	
	Private _lOCID As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentActionID() As Integer
		Get
			Return Me._lAssignmentActionID
		End Get
		Set
			If ((Me._lAssignmentActionID = value)  _
						= false) Then
				Me._lAssignmentActionID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentIdentity() As Integer
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			If ((Me._lAssignmentIdentity = value)  _
						= false) Then
				Me._lAssignmentIdentity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStatus", DbType:="Int NOT NULL")>  _
	Public Property lStatus() As Integer
		Get
			Return Me._lStatus
		End Get
		Set
			If ((Me._lStatus = value)  _
						= false) Then
				Me._lStatus = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTaskCount", DbType:="Int")>  _
	Public Property lTaskCount() As System.Nullable(Of Integer)
		Get
			Return Me._lTaskCount
		End Get
		Set
			If (Me._lTaskCount.Equals(value) = false) Then
				Me._lTaskCount = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentActionHistory")>  _
Public Class tblAssignmentActionHistory_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _lAssignmentActionHistoryID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _lAssignmentActionID As Integer
	
	Private _lAssignmentActionTaskID As Integer
	
	Private _lUsersID As Integer
	
	Private _szLongitude As String
	
	Private _szLatitude As String
	
	Private _lTimeZoneOffset As System.Nullable(Of Integer)
	
	Private _bytLocationServices As Byte
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
		Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionHistoryID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lAssignmentActionHistoryID() As Integer
		Get
			Return Me._lAssignmentActionHistoryID
		End Get
		Set
			If ((Me._lAssignmentActionHistoryID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionHistoryID = value
				Me.SendPropertyChanged("lAssignmentActionHistoryID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="VarChar(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentActionID() As Integer
		Get
			Return Me._lAssignmentActionID
		End Get
		Set
			If ((Me._lAssignmentActionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionID = value
				Me.SendPropertyChanged("lAssignmentActionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentActionTaskID() As Integer
		Get
			Return Me._lAssignmentActionTaskID
		End Get
		Set
			If ((Me._lAssignmentActionTaskID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionTaskID = value
				Me.SendPropertyChanged("lAssignmentActionTaskID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(50)")>  _
	Public Property szLongitude() As String
		Get
			Return Me._szLongitude
		End Get
		Set
			If (String.Equals(Me._szLongitude, value) = false) Then
				Me.SendPropertyChanging
				Me._szLongitude = value
				Me.SendPropertyChanged("szLongitude")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(50)")>  _
	Public Property szLatitude() As String
		Get
			Return Me._szLatitude
		End Get
		Set
			If (String.Equals(Me._szLatitude, value) = false) Then
				Me.SendPropertyChanging
				Me._szLatitude = value
				Me.SendPropertyChanged("szLatitude")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTimeZoneOffset", DbType:="Int")>  _
	Public Property lTimeZoneOffset() As System.Nullable(Of Integer)
		Get
			Return Me._lTimeZoneOffset
		End Get
		Set
			If (Me._lTimeZoneOffset.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTimeZoneOffset = value
				Me.SendPropertyChanged("lTimeZoneOffset")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLocationServices", DbType:="TinyInt NOT NULL")>  _
	Public Property bytLocationServices() As Byte
		Get
			Return Me._bytLocationServices
		End Get
		Set
			If ((Me._bytLocationServices = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytLocationServices = value
				Me.SendPropertyChanged("bytLocationServices")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set
			If (String.Equals(Me._szLastUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class
