Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetRecovery")>  _
Public Class tblAssetRecovery_Count
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetRecoveryID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sAssetID As String
	
	Private _lRecoveryUsersID As Integer
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRecoveryID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetRecoveryID() As String
		Get
			Return Me._sAssetRecoveryID
		End Get
		Set
			If (String.Equals(Me._sAssetRecoveryID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetRecoveryID = value
				Me.SendPropertyChanged("sAssetRecoveryID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetID() As String
		Get
			Return Me._sAssetID
		End Get
		Set
			If (String.Equals(Me._sAssetID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetID = value
				Me.SendPropertyChanged("sAssetID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryUsersID", DbType:="Int NOT NULL")>  _
	Public Property lRecoveryUsersID() As Integer
		Get
			Return Me._lRecoveryUsersID
		End Get
		Set
			If ((Me._lRecoveryUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRecoveryUsersID = value
				Me.SendPropertyChanged("lRecoveryUsersID")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssetRecoveryAddressSource_DCDataContext
	Inherits DataContext
	
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblAssetRecoveryAddressSource_Alls() As Global.System.Data.Linq.Table(Of tblAssetRecoveryAddressSource_All)
		Get
			Return Me.GetTable(Of tblAssetRecoveryAddressSource_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetRecoveryOptions")>  _
Public Class tblAssetRecoveryOption_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetRecoveryOptionsID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssetRecoveryID As String
	
	Private _lAccessToInterior As System.Nullable(Of Integer)
	
	Private _lCanRecordMileage As System.Nullable(Of Integer)
	
	Private _lAbleToObtainKeys As System.Nullable(Of Integer)
	
	Private _lAirbagsDeployed As System.Nullable(Of Integer)
	
	Private _lAssetDamaged As System.Nullable(Of Integer)
	
	Private _lRecoveryAddressType As System.Nullable(Of Integer)
	
	Private _lLPRRecovery As System.Nullable(Of Integer)
	
	Private _lLPRProvider As System.Nullable(Of Integer)
	
	Private _lLPRType As System.Nullable(Of Integer)
	
	Private _lVehicleRecoverableLocation As System.Nullable(Of Integer)
	
	Private _szAdditionalDamageParagraph As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _lHailDamage As System.Nullable(Of Integer)
	
	Private _szPoliceCaseNumber As String
	
	Private _szOfficerName As String
	
	Private _lPushToStart As System.Nullable(Of Integer)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRecoveryOptionsID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetRecoveryOptionsID() As String
		Get
			Return Me._sAssetRecoveryOptionsID
		End Get
		Set
			If (String.Equals(Me._sAssetRecoveryOptionsID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetRecoveryOptionsID = value
				Me.SendPropertyChanged("sAssetRecoveryOptionsID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRecoveryID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetRecoveryID() As String
		Get
			Return Me._sAssetRecoveryID
		End Get
		Set
			If (String.Equals(Me._sAssetRecoveryID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetRecoveryID = value
				Me.SendPropertyChanged("sAssetRecoveryID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAccessToInterior", DbType:="Int")>  _
	Public Property lAccessToInterior() As System.Nullable(Of Integer)
		Get
			Return Me._lAccessToInterior
		End Get
		Set
			If (Me._lAccessToInterior.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAccessToInterior = value
				Me.SendPropertyChanged("lAccessToInterior")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCanRecordMileage", DbType:="Int")>  _
	Public Property lCanRecordMileage() As System.Nullable(Of Integer)
		Get
			Return Me._lCanRecordMileage
		End Get
		Set
			If (Me._lCanRecordMileage.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCanRecordMileage = value
				Me.SendPropertyChanged("lCanRecordMileage")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAbleToObtainKeys", DbType:="Int")>  _
	Public Property lAbleToObtainKeys() As System.Nullable(Of Integer)
		Get
			Return Me._lAbleToObtainKeys
		End Get
		Set
			If (Me._lAbleToObtainKeys.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAbleToObtainKeys = value
				Me.SendPropertyChanged("lAbleToObtainKeys")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAirbagsDeployed", DbType:="Int")>  _
	Public Property lAirbagsDeployed() As System.Nullable(Of Integer)
		Get
			Return Me._lAirbagsDeployed
		End Get
		Set
			If (Me._lAirbagsDeployed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAirbagsDeployed = value
				Me.SendPropertyChanged("lAirbagsDeployed")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssetDamaged", DbType:="Int")>  _
	Public Property lAssetDamaged() As System.Nullable(Of Integer)
		Get
			Return Me._lAssetDamaged
		End Get
		Set
			If (Me._lAssetDamaged.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAssetDamaged = value
				Me.SendPropertyChanged("lAssetDamaged")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryAddressType", DbType:="Int")>  _
	Public Property lRecoveryAddressType() As System.Nullable(Of Integer)
		Get
			Return Me._lRecoveryAddressType
		End Get
		Set
			If (Me._lRecoveryAddressType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lRecoveryAddressType = value
				Me.SendPropertyChanged("lRecoveryAddressType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLPRRecovery", DbType:="Int")>  _
	Public Property lLPRRecovery() As System.Nullable(Of Integer)
		Get
			Return Me._lLPRRecovery
		End Get
		Set
			If (Me._lLPRRecovery.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lLPRRecovery = value
				Me.SendPropertyChanged("lLPRRecovery")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLPRProvider", DbType:="Int")>  _
	Public Property lLPRProvider() As System.Nullable(Of Integer)
		Get
			Return Me._lLPRProvider
		End Get
		Set
			If (Me._lLPRProvider.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lLPRProvider = value
				Me.SendPropertyChanged("lLPRProvider")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLPRType", DbType:="Int")>  _
	Public Property lLPRType() As System.Nullable(Of Integer)
		Get
			Return Me._lLPRType
		End Get
		Set
			If (Me._lLPRType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lLPRType = value
				Me.SendPropertyChanged("lLPRType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVehicleRecoverableLocation", DbType:="Int")>  _
	Public Property lVehicleRecoverableLocation() As System.Nullable(Of Integer)
		Get
			Return Me._lVehicleRecoverableLocation
		End Get
		Set
			If (Me._lVehicleRecoverableLocation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lVehicleRecoverableLocation = value
				Me.SendPropertyChanged("lVehicleRecoverableLocation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAdditionalDamageParagraph", DbType:="VarChar(1024)")>  _
	Public Property szAdditionalDamageParagraph() As String
		Get
			Return Me._szAdditionalDamageParagraph
		End Get
		Set
			If (String.Equals(Me._szAdditionalDamageParagraph, value) = false) Then
				Me.SendPropertyChanging
				Me._szAdditionalDamageParagraph = value
				Me.SendPropertyChanged("szAdditionalDamageParagraph")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHailDamage", DbType:="Int")>  _
	Public Property lHailDamage() As System.Nullable(Of Integer)
		Get
			Return Me._lHailDamage
		End Get
		Set
			If (Me._lHailDamage.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lHailDamage = value
				Me.SendPropertyChanged("lHailDamage")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPoliceCaseNumber", DbType:="NVarChar(50)")>  _
	Public Property szPoliceCaseNumber() As String
		Get
			Return Me._szPoliceCaseNumber
		End Get
		Set
			If (String.Equals(Me._szPoliceCaseNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._szPoliceCaseNumber = value
				Me.SendPropertyChanged("szPoliceCaseNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOfficerName", DbType:="NVarChar(50)")>  _
	Public Property szOfficerName() As String
		Get
			Return Me._szOfficerName
		End Get
		Set
			If (String.Equals(Me._szOfficerName, value) = false) Then
				Me.SendPropertyChanging
				Me._szOfficerName = value
				Me.SendPropertyChanged("szOfficerName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPushToStart", DbType:="Int")>  _
	Public Property lPushToStart() As System.Nullable(Of Integer)
		Get
			Return Me._lPushToStart
		End Get
		Set
			If (Me._lPushToStart.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPushToStart = value
				Me.SendPropertyChanged("lPushToStart")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
