Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentRelationship")>  _
Public Class tblAssignmentRelationship_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lAssignmentRelationshipID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lIntegrationPartnerToMatchProduction As System.Nullable(Of Integer)
	
	Private _lIntegrationPartnerID As System.Nullable(Of Integer)
	
	Private _sRequestID As String
	
	Private _sAssignmentID As String
	
	Private _szAssignmentTypeID As String
	
	Private _szHubKeyID As String
	
	Private _szSourceID As String
	
	Private _szDestinationID As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _lAssignmentIdentity As System.Nullable(Of Integer)
	
	Private _lPartnerIdentity As System.Nullable(Of Integer)
	
	Private _lClientCompanyID As System.Nullable(Of Integer)
	
	Private _lint1 As System.Nullable(Of Integer)
	
	Private _lint2 As System.Nullable(Of Integer)
	
	Private _szVarchar1 As String
	
	Private _szVarchar2 As String
	
	Private _szVarchar3 As String
	
	Private _szVarchar4 As String
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentRelationshipID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lAssignmentRelationshipID() As Integer
		Get
			Return Me._lAssignmentRelationshipID
		End Get
		Set
			If ((Me._lAssignmentRelationshipID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentRelationshipID = value
				Me.SendPropertyChanged("lAssignmentRelationshipID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerToMatchProduction", DbType:="Int")>  _
	Public Property lIntegrationPartnerToMatchProduction() As System.Nullable(Of Integer)
		Get
			Return Me._lIntegrationPartnerToMatchProduction
		End Get
		Set
			If (Me._lIntegrationPartnerToMatchProduction.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIntegrationPartnerToMatchProduction = value
				Me.SendPropertyChanged("lIntegrationPartnerToMatchProduction")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int")>  _
	Public Property lIntegrationPartnerID() As System.Nullable(Of Integer)
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set
			If (Me._lIntegrationPartnerID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIntegrationPartnerID = value
				Me.SendPropertyChanged("lIntegrationPartnerID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sRequestID", DbType:="Char(50)")>  _
	Public Property sRequestID() As String
		Get
			Return Me._sRequestID
		End Get
		Set
			If (String.Equals(Me._sRequestID, value) = false) Then
				Me.SendPropertyChanging
				Me._sRequestID = value
				Me.SendPropertyChanged("sRequestID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeID", DbType:="VarChar(100)")>  _
	Public Property szAssignmentTypeID() As String
		Get
			Return Me._szAssignmentTypeID
		End Get
		Set
			If (String.Equals(Me._szAssignmentTypeID, value) = false) Then
				Me.SendPropertyChanging
				Me._szAssignmentTypeID = value
				Me.SendPropertyChanged("szAssignmentTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHubKeyID", DbType:="VarChar(50)")>  _
	Public Property szHubKeyID() As String
		Get
			Return Me._szHubKeyID
		End Get
		Set
			If (String.Equals(Me._szHubKeyID, value) = false) Then
				Me.SendPropertyChanging
				Me._szHubKeyID = value
				Me.SendPropertyChanged("szHubKeyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSourceID", DbType:="VarChar(100)")>  _
	Public Property szSourceID() As String
		Get
			Return Me._szSourceID
		End Get
		Set
			If (String.Equals(Me._szSourceID, value) = false) Then
				Me.SendPropertyChanging
				Me._szSourceID = value
				Me.SendPropertyChanged("szSourceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDestinationID", DbType:="VarChar(100)")>  _
	Public Property szDestinationID() As String
		Get
			Return Me._szDestinationID
		End Get
		Set
			If (String.Equals(Me._szDestinationID, value) = false) Then
				Me.SendPropertyChanging
				Me._szDestinationID = value
				Me.SendPropertyChanged("szDestinationID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="Char(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="Char(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int")>  _
	Public Property lAssignmentIdentity() As System.Nullable(Of Integer)
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			If (Me._lAssignmentIdentity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAssignmentIdentity = value
				Me.SendPropertyChanged("lAssignmentIdentity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPartnerIdentity", DbType:="Int")>  _
	Public Property lPartnerIdentity() As System.Nullable(Of Integer)
		Get
			Return Me._lPartnerIdentity
		End Get
		Set
			If (Me._lPartnerIdentity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPartnerIdentity = value
				Me.SendPropertyChanged("lPartnerIdentity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int")>  _
	Public Property lClientCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If (Me._lClientCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClientCompanyID = value
				Me.SendPropertyChanged("lClientCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint1", DbType:="Int")>  _
	Public Property lint1() As System.Nullable(Of Integer)
		Get
			Return Me._lint1
		End Get
		Set
			If (Me._lint1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lint1 = value
				Me.SendPropertyChanged("lint1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint2", DbType:="Int")>  _
	Public Property lint2() As System.Nullable(Of Integer)
		Get
			Return Me._lint2
		End Get
		Set
			If (Me._lint2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lint2 = value
				Me.SendPropertyChanged("lint2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVarchar1", DbType:="VarChar(1024)")>  _
	Public Property szVarchar1() As String
		Get
			Return Me._szVarchar1
		End Get
		Set
			If (String.Equals(Me._szVarchar1, value) = false) Then
				Me.SendPropertyChanging
				Me._szVarchar1 = value
				Me.SendPropertyChanged("szVarchar1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVarchar2", DbType:="VarChar(1024)")>  _
	Public Property szVarchar2() As String
		Get
			Return Me._szVarchar2
		End Get
		Set
			If (String.Equals(Me._szVarchar2, value) = false) Then
				Me.SendPropertyChanging
				Me._szVarchar2 = value
				Me.SendPropertyChanged("szVarchar2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVarchar3", DbType:="VarChar(1024)")>  _
	Public Property szVarchar3() As String
		Get
			Return Me._szVarchar3
		End Get
		Set
			If (String.Equals(Me._szVarchar3, value) = false) Then
				Me.SendPropertyChanging
				Me._szVarchar3 = value
				Me.SendPropertyChanged("szVarchar3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVarchar4", DbType:="VarChar(1024)")>  _
	Public Property szVarchar4() As String
		Get
			Return Me._szVarchar4
		End Get
		Set
			If (String.Equals(Me._szVarchar4, value) = false) Then
				Me.SendPropertyChanging
				Me._szVarchar4 = value
				Me.SendPropertyChanged("szVarchar4")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssignmentSearch_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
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
	
	Public ReadOnly Property tblAssignmentSearch_Alls() As System.Data.Linq.Table(Of tblAssignmentSearch_All)
		Get
			Return Me.GetTable(Of tblAssignmentSearch_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentSearch")>  _
Public Class tblAssignmentSearch_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lAssignmentSearchID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lUsersID As System.Nullable(Of Integer)
	
	Private _lSearchType As System.Nullable(Of Integer)
	
	Private _szSearchName As String
	
	Private _szSearchParameters As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentSearchID", DbType:="Int NOT NULL", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lAssignmentSearchID() As Integer
		Get
			Return Me._lAssignmentSearchID
		End Get
		Set
			If ((Me._lAssignmentSearchID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentSearchID = value
				Me.SendPropertyChanged("lAssignmentSearchID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
	Public Property lUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersID
		End Get
		Set
			If (Me._lUsersID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSearchType", DbType:="Int")>  _
	Public Property lSearchType() As System.Nullable(Of Integer)
		Get
			Return Me._lSearchType
		End Get
		Set
			If (Me._lSearchType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSearchType = value
				Me.SendPropertyChanged("lSearchType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSearchName", DbType:="VarChar(50)")>  _
	Public Property szSearchName() As String
		Get
			Return Me._szSearchName
		End Get
		Set
			If (String.Equals(Me._szSearchName, value) = false) Then
				Me.SendPropertyChanging
				Me._szSearchName = value
				Me.SendPropertyChanged("szSearchName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSearchParameters", DbType:="VarChar(MAX)")>  _
	Public Property szSearchParameters() As String
		Get
			Return Me._szSearchParameters
		End Get
		Set
			If (String.Equals(Me._szSearchParameters, value) = false) Then
				Me.SendPropertyChanging
				Me._szSearchParameters = value
				Me.SendPropertyChanged("szSearchParameters")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>  _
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
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssignmentSpecialRule_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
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
	
	Public ReadOnly Property View_AssignmentSpecialRules() As System.Data.Linq.Table(Of View_AssignmentSpecialRule)
		Get
			Return Me.GetTable(Of View_AssignmentSpecialRule)
		End Get
	End Property
End Class
