Imports System.Data.Linq
Imports System.Reflection

<global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class HomeNotifications_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNoConnectionString, mappingSource)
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
	
	Public ReadOnly Property viewAssetReleaseList_ReleaseStatusCounts() As System.Data.Linq.Table(Of viewAssetReleaseList_ReleaseStatusCount)
		Get
			Return Me.GetTable(Of viewAssetReleaseList_ReleaseStatusCount)
		End Get
	End Property
	
	Public ReadOnly Property viewAssignmentOverviewList3_Primaries() As System.Data.Linq.Table(Of viewAssignmentOverviewList3_Primary)
		Get
			Return Me.GetTable(Of viewAssignmentOverviewList3_Primary)
		End Get
	End Property
	
	Public ReadOnly Property tblValidHomeNotificationList_Alls() As System.Data.Linq.Table(Of tblValidHomeNotificationList_All)
		Get
			Return Me.GetTable(Of tblValidHomeNotificationList_All)
		End Get
	End Property
	
	<global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Proc_Web_Notification_Home_Load_Client")>  _
	Public Function Proc_Web_Notification_Home_Load_Client(<global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(70)")> ByRef szCompanyName As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(50)")> ByRef szCompanyAddress As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(50)")> ByRef szCompanyCity As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(50)")> ByRef szCompanyStateName As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(10)")> ByRef szCompanyZipCode As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewUpdatesCount As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewRecoveriesCount As Global.System.Nullable(Of Integer)) As ISingleResult(Of Proc_Web_Notification_Home_Load_ClientResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, szCompanyName, szCompanyAddress, szCompanyCity, szCompanyStateName, szCompanyZipCode, lNewUpdatesCount, lNewRecoveriesCount)
		szCompanyName = CType(result.GetParameterValue(1),String)
		szCompanyAddress = CType(result.GetParameterValue(2),String)
		szCompanyCity = CType(result.GetParameterValue(3),String)
		szCompanyStateName = CType(result.GetParameterValue(4),String)
		szCompanyZipCode = CType(result.GetParameterValue(5),String)
		lNewUpdatesCount = CType(result.GetParameterValue(6),Global.System.Nullable(Of Integer))
		lNewRecoveriesCount = CType(result.GetParameterValue(7),Global.System.Nullable(Of Integer))
		Return CType(result.ReturnValue,ISingleResult(Of Proc_Web_Notification_Home_Load_ClientResult))
	End Function
	
	<global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.Proc_Web_Notification_Home_Load_Repo_Limited")>  _
	Public Function Proc_Web_Notification_Home_Load_Repo_Limited(<global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(70)")> ByRef szCompanyName As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(50)")> ByRef szCompanyAddress As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(50)")> ByRef szCompanyCity As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(50)")> ByRef szCompanyStateName As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="VarChar(10)")> ByRef szCompanyZipCode As String, <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lDECount As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewAssignmentCount As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewStatusChanges As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewStatusChangesCloseReq As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewStatusChangesHold As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewNotes As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lActiveAssignments As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lHoldAssignments As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lOverdueAssignments As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lAssignmentsWOUpdates As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lAssignmentsWOInvoice As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lAssetsInStorage As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lScheduledAssetRedemption As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lClientUpdateRequests As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lNewUpdates As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lDeclinedInvoices As Global.System.Nullable(Of Integer), <global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByRef lClientCRRequests As Global.System.Nullable(Of Integer)) As ISingleResult(Of Proc_Web_Notification_Home_Load_Repo_LimitedResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, szCompanyName, szCompanyAddress, szCompanyCity, szCompanyStateName, szCompanyZipCode, lDECount, lNewAssignmentCount, lNewStatusChanges, lNewStatusChangesCloseReq, lNewStatusChangesHold, lNewNotes, lActiveAssignments, lHoldAssignments, lOverdueAssignments, lAssignmentsWOUpdates, lAssignmentsWOInvoice, lAssetsInStorage, lScheduledAssetRedemption, lClientUpdateRequests, lNewUpdates, lDeclinedInvoices, lClientCRRequests)
		szCompanyName = CType(result.GetParameterValue(1),String)
		szCompanyAddress = CType(result.GetParameterValue(2),String)
		szCompanyCity = CType(result.GetParameterValue(3),String)
		szCompanyStateName = CType(result.GetParameterValue(4),String)
		szCompanyZipCode = CType(result.GetParameterValue(5),String)
		lDECount = CType(result.GetParameterValue(6),Global.System.Nullable(Of Integer))
		lNewAssignmentCount = CType(result.GetParameterValue(7),Global.System.Nullable(Of Integer))
		lNewStatusChanges = CType(result.GetParameterValue(8),Global.System.Nullable(Of Integer))
		lNewStatusChangesCloseReq = CType(result.GetParameterValue(9),Global.System.Nullable(Of Integer))
		lNewStatusChangesHold = CType(result.GetParameterValue(10),Global.System.Nullable(Of Integer))
		lNewNotes = CType(result.GetParameterValue(11),Global.System.Nullable(Of Integer))
		lActiveAssignments = CType(result.GetParameterValue(12),Global.System.Nullable(Of Integer))
		lHoldAssignments = CType(result.GetParameterValue(13),Global.System.Nullable(Of Integer))
		lOverdueAssignments = CType(result.GetParameterValue(14),Global.System.Nullable(Of Integer))
		lAssignmentsWOUpdates = CType(result.GetParameterValue(15),Global.System.Nullable(Of Integer))
		lAssignmentsWOInvoice = CType(result.GetParameterValue(16),Global.System.Nullable(Of Integer))
		lAssetsInStorage = CType(result.GetParameterValue(17),Global.System.Nullable(Of Integer))
		lScheduledAssetRedemption = CType(result.GetParameterValue(18),Global.System.Nullable(Of Integer))
		lClientUpdateRequests = CType(result.GetParameterValue(19),Global.System.Nullable(Of Integer))
		lNewUpdates = CType(result.GetParameterValue(20),Global.System.Nullable(Of Integer))
		lDeclinedInvoices = CType(result.GetParameterValue(21),Global.System.Nullable(Of Integer))
		lClientCRRequests = CType(result.GetParameterValue(22),Global.System.Nullable(Of Integer))
		Return CType(result.ReturnValue,ISingleResult(Of Proc_Web_Notification_Home_Load_Repo_LimitedResult))
	End Function
End Class

<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewAssetReleaseList")>  _
Public Class viewAssetReleaseList_ReleaseStatusCount
	
	Private _sAssignmentID As String
	
	Private _lOCID As Integer
	
	Private _lClientCompanyID As Integer
	
	Private _lUsersID As Global.System.Nullable(Of Integer)
	
	Private _lCompanyTypeID As Global.System.Nullable(Of Integer)
	
	Private _lReleaseStatus As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me._sAssignmentID = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lClientCompanyID() As Integer
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If ((Me._lClientCompanyID = value)  _
						= false) Then
				Me._lClientCompanyID = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
	Public Property lUsersID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lUsersID
		End Get
		Set
			If (Me._lUsersID.Equals(value) = false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int")>  _
	Public Property lCompanyTypeID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If (Me._lCompanyTypeID.Equals(value) = false) Then
				Me._lCompanyTypeID = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lReleaseStatus", DbType:="Int NOT NULL")>  _
	Public Property lReleaseStatus() As Integer
		Get
			Return Me._lReleaseStatus
		End Get
		Set
			If ((Me._lReleaseStatus = value)  _
						= false) Then
				Me._lReleaseStatus = value
			End If
		End Set
	End Property
End Class

<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewAssignmentOverviewList3")>  _
Public Class viewAssignmentOverviewList3_Primary
	
	Private _sAssignmentID As String
	
	Private _lOCID As Integer
	
	Private _lClientCompanyID As Integer
	
	Private _lAssignmentStatusID As Integer
	
	Private _bytPrimary As Global.System.Nullable(Of Byte)
	
	Private _lCompanyTypeID As Global.System.Nullable(Of Integer)
	
	Private _PrimaryAsset As Global.System.Nullable(Of Byte)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me._sAssignmentID = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lClientCompanyID() As Integer
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If ((Me._lClientCompanyID = value)  _
						= false) Then
				Me._lClientCompanyID = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPrimary", DbType:="TinyInt")>  _
	Public Property bytPrimary() As Global.System.Nullable(Of Byte)
		Get
			Return Me._bytPrimary
		End Get
		Set
			If (Me._bytPrimary.Equals(value) = false) Then
				Me._bytPrimary = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int")>  _
	Public Property lCompanyTypeID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If (Me._lCompanyTypeID.Equals(value) = false) Then
				Me._lCompanyTypeID = value
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrimaryAsset", DbType:="TinyInt")>  _
	Public Property PrimaryAsset() As Global.System.Nullable(Of Byte)
		Get
			Return Me._PrimaryAsset
		End Get
		Set
			If (Me._PrimaryAsset.Equals(value) = false) Then
				Me._PrimaryAsset = value
			End If
		End Set
	End Property
End Class

<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidHomeNotificationList")>  _
Public Class tblValidHomeNotificationList_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lNotificationID As Integer
	
	Private _szNotificationName As String
	
	Private _lNotificationCompanyTypeID As Integer
	
	Private _szNotificationURL As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As Global.System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
	
	Private _iConcurrencyID As Global.System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lNotificationID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lNotificationID() As Integer
		Get
			Return Me._lNotificationID
		End Get
		Set
			If ((Me._lNotificationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lNotificationID = value
				Me.SendPropertyChanged("lNotificationID")
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNotificationName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szNotificationName() As String
		Get
			Return Me._szNotificationName
		End Get
		Set
			If (String.Equals(Me._szNotificationName, value) = false) Then
				Me.SendPropertyChanging
				Me._szNotificationName = value
				Me.SendPropertyChanged("szNotificationName")
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lNotificationCompanyTypeID", DbType:="Int NOT NULL")>  _
	Public Property lNotificationCompanyTypeID() As Integer
		Get
			Return Me._lNotificationCompanyTypeID
		End Get
		Set
			If ((Me._lNotificationCompanyTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lNotificationCompanyTypeID = value
				Me.SendPropertyChanged("lNotificationCompanyTypeID")
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNotificationURL", DbType:="VarChar(100)")>  _
	Public Property szNotificationURL() As String
		Get
			Return Me._szNotificationURL
		End Get
		Set
			If (String.Equals(Me._szNotificationURL, value) = false) Then
				Me.SendPropertyChanging
				Me._szNotificationURL = value
				Me.SendPropertyChanged("szNotificationURL")
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As Global.System.Nullable(Of Date)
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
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
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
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
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub
End Class

Public Class Proc_Web_Notification_Home_Load_ClientResult
	
	Private _Completed As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Completed", DbType:="Int NOT NULL")>  _
	Public Property Completed() As Integer
		Get
			Return Me._Completed
		End Get
		Set
			If ((Me._Completed = value)  _
						= false) Then
				Me._Completed = value
			End If
		End Set
	End Property
End Class

Public Class Proc_Web_Notification_Home_Load_Repo_LimitedResult
	
	Private _Completed As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Completed", DbType:="Int NOT NULL")>  _
	Public Property Completed() As Integer
		Get
			Return Me._Completed
		End Get
		Set
			If ((Me._Completed = value)  _
						= false) Then
				Me._Completed = value
			End If
		End Set
	End Property
End Class

<global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Feat_LocationFormAddress_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNoConnectionString, mappingSource)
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
	
	Public ReadOnly Property tblValidAddressMaintenance_ALLs() As System.Data.Linq.Table(Of tblValidAddressMaintenance_ALL)
		Get
			Return Me.GetTable(Of tblValidAddressMaintenance_ALL)
		End Get
	End Property
	
	Public ReadOnly Property tblAddressMaintenance_ALLs() As System.Data.Linq.Table(Of tblAddressMaintenance_ALL)
		Get
			Return Me.GetTable(Of tblAddressMaintenance_ALL)
		End Get
	End Property
	
	Public ReadOnly Property tblValidAddressMaintenance_Lists() As System.Data.Linq.Table(Of tblValidAddressMaintenance_List)
		Get
			Return Me.GetTable(Of tblValidAddressMaintenance_List)
		End Get
	End Property
	
	Public ReadOnly Property viewAddressMaintenance_ALLs() As System.Data.Linq.Table(Of viewAddressMaintenance_ALL)
		Get
			Return Me.GetTable(Of viewAddressMaintenance_ALL)
		End Get
	End Property
	
	Public ReadOnly Property viewAddressMaintenance_Lists() As System.Data.Linq.Table(Of viewAddressMaintenance_List)
		Get
			Return Me.GetTable(Of viewAddressMaintenance_List)
		End Get
	End Property
End Class
