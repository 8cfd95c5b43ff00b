Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDebtorAddress")>  _
Public Class tblDebtorAddress_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sDebtorAddressID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sDebtorID As String
	
	Private _lAddressTypeID As Integer
	
	Private _szCompanyName As String
	
	Private _szAddress1 As String
	
	Private _szAddress2 As String
	
	Private _szCity As String
	
	Private _lStateID As Integer
	
	Private _szCounty As String
	
	Private _lCountryID As System.Nullable(Of Integer)
	
	Private _szZipcode As String
	
	Private _bytZipCode5Success As System.Nullable(Of Byte)
	
	Private _bytZipCode9Success As System.Nullable(Of Byte)
	
	Private _szLatitude As String
	
	Private _szLongitude As String
	
	Private _dtAddressLastUpdateDate As System.Nullable(Of Date)
	
	Private _lAddressStatusID As Integer
	
	Private _dtAddressStatusDate As Date
	
	Private _szAddressStatusNote As String
	
	Private _szComments As String
	
	Private _bytAssetVisible As System.Nullable(Of Byte)
	
	Private _bytPriority As System.Nullable(Of Byte)
	
	Private _szPriorityEmailAddress As String
	
	Private _lAddressSourceID As System.Nullable(Of Integer)
	
	Private _bytAddressVerification As System.Nullable(Of Byte)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytGatewayCalled As System.Nullable(Of Byte)
	
	Private _lGatewayType As System.Nullable(Of Integer)
	
   Public Sub New()
       MyBase.New()
   End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sDebtorAddressID() As String
		Get
			Return Me._sDebtorAddressID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressID, value) = false) Then
				Me.SendPropertyChanging
				Me._sDebtorAddressID = value
				Me.SendPropertyChanged("sDebtorAddressID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorID() As String
		Get
			Return Me._sDebtorID
		End Get
		Set
			If (String.Equals(Me._sDebtorID, value) = false) Then
				Me.SendPropertyChanging
				Me._sDebtorID = value
				Me.SendPropertyChanged("sDebtorID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressTypeID", DbType:="Int NOT NULL")>  _
	Public Property lAddressTypeID() As Integer
		Get
			Return Me._lAddressTypeID
		End Get
		Set
			If ((Me._lAddressTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAddressTypeID = value
				Me.SendPropertyChanged("lAddressTypeID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(50)")>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			If (String.Equals(Me._szCompanyName, value) = false) Then
				Me.SendPropertyChanging
				Me._szCompanyName = value
				Me.SendPropertyChanged("szCompanyName")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szAddress1() As String
		Get
			Return Me._szAddress1
		End Get
		Set
			If (String.Equals(Me._szAddress1, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddress1 = value
				Me.SendPropertyChanged("szAddress1")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>  _
	Public Property szAddress2() As String
		Get
			Return Me._szAddress2
		End Get
		Set
			If (String.Equals(Me._szAddress2, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddress2 = value
				Me.SendPropertyChanged("szAddress2")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szCity() As String
		Get
			Return Me._szCity
		End Get
		Set
			If (String.Equals(Me._szCity, value) = false) Then
				Me.SendPropertyChanging
				Me._szCity = value
				Me.SendPropertyChanged("szCity")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int NOT NULL")>  _
	Public Property lStateID() As Integer
		Get
			Return Me._lStateID
		End Get
		Set
			If ((Me._lStateID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lStateID = value
				Me.SendPropertyChanged("lStateID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>  _
	Public Property szCounty() As String
		Get
			Return Me._szCounty
		End Get
		Set
			If (String.Equals(Me._szCounty, value) = false) Then
				Me.SendPropertyChanging
				Me._szCounty = value
				Me.SendPropertyChanged("szCounty")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCountryID", DbType:="Int")>  _
	Public Property lCountryID() As System.Nullable(Of Integer)
		Get
			Return Me._lCountryID
		End Get
		Set
			If (Me._lCountryID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCountryID = value
				Me.SendPropertyChanged("lCountryID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10)")>  _
	Public Property szZipcode() As String
		Get
			Return Me._szZipcode
		End Get
		Set
			If (String.Equals(Me._szZipcode, value) = false) Then
				Me.SendPropertyChanging
				Me._szZipcode = value
				Me.SendPropertyChanged("szZipcode")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytZipCode5Success", DbType:="TinyInt")>  _
	Public Property bytZipCode5Success() As System.Nullable(Of Byte)
		Get
			Return Me._bytZipCode5Success
		End Get
		Set
			If (Me._bytZipCode5Success.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytZipCode5Success = value
				Me.SendPropertyChanged("bytZipCode5Success")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytZipCode9Success", DbType:="TinyInt")>  _
	Public Property bytZipCode9Success() As System.Nullable(Of Byte)
		Get
			Return Me._bytZipCode9Success
		End Get
		Set
			If (Me._bytZipCode9Success.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytZipCode9Success = value
				Me.SendPropertyChanged("bytZipCode9Success")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(20)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(20)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAddressLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtAddressLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtAddressLastUpdateDate
		End Get
		Set
			If (Me._dtAddressLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtAddressLastUpdateDate = value
				Me.SendPropertyChanged("dtAddressLastUpdateDate")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressStatusID", DbType:="Int NOT NULL")>  _
	Public Property lAddressStatusID() As Integer
		Get
			Return Me._lAddressStatusID
		End Get
		Set
			If ((Me._lAddressStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAddressStatusID = value
				Me.SendPropertyChanged("lAddressStatusID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAddressStatusDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtAddressStatusDate() As Date
		Get
			Return Me._dtAddressStatusDate
		End Get
		Set
			If ((Me._dtAddressStatusDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtAddressStatusDate = value
				Me.SendPropertyChanged("dtAddressStatusDate")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressStatusNote", DbType:="VarChar(1024)")>  _
	Public Property szAddressStatusNote() As String
		Get
			Return Me._szAddressStatusNote
		End Get
		Set
			If (String.Equals(Me._szAddressStatusNote, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddressStatusNote = value
				Me.SendPropertyChanged("szAddressStatusNote")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szComments", DbType:="VarChar(1024)")>  _
	Public Property szComments() As String
		Get
			Return Me._szComments
		End Get
		Set
			If (String.Equals(Me._szComments, value) = false) Then
				Me.SendPropertyChanging
				Me._szComments = value
				Me.SendPropertyChanged("szComments")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAssetVisible", DbType:="TinyInt")>  _
	Public Property bytAssetVisible() As System.Nullable(Of Byte)
		Get
			Return Me._bytAssetVisible
		End Get
		Set
			If (Me._bytAssetVisible.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytAssetVisible = value
				Me.SendPropertyChanged("bytAssetVisible")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPriority", DbType:="TinyInt")>  _
	Public Property bytPriority() As System.Nullable(Of Byte)
		Get
			Return Me._bytPriority
		End Get
		Set
			If (Me._bytPriority.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytPriority = value
				Me.SendPropertyChanged("bytPriority")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPriorityEmailAddress", DbType:="VarChar(50)")>  _
	Public Property szPriorityEmailAddress() As String
		Get
			Return Me._szPriorityEmailAddress
		End Get
		Set
			If (String.Equals(Me._szPriorityEmailAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._szPriorityEmailAddress = value
				Me.SendPropertyChanged("szPriorityEmailAddress")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressSourceID", DbType:="Int")>  _
	Public Property lAddressSourceID() As System.Nullable(Of Integer)
		Get
			Return Me._lAddressSourceID
		End Get
		Set
			If (Me._lAddressSourceID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAddressSourceID = value
				Me.SendPropertyChanged("lAddressSourceID")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAddressVerification", DbType:="TinyInt")>  _
	Public Property bytAddressVerification() As System.Nullable(Of Byte)
		Get
			Return Me._bytAddressVerification
		End Get
		Set
			If (Me._bytAddressVerification.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytAddressVerification = value
				Me.SendPropertyChanged("bytAddressVerification")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")>  _
	Public Property bytGatewayCalled() As System.Nullable(Of Byte)
		Get
			Return Me._bytGatewayCalled
		End Get
		Set
			If (Me._bytGatewayCalled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytGatewayCalled = value
				Me.SendPropertyChanged("bytGatewayCalled")
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")>  _
	Public Property lGatewayType() As System.Nullable(Of Integer)
		Get
			Return Me._lGatewayType
		End Get
		Set
			If (Me._lGatewayType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lGatewayType = value
				Me.SendPropertyChanged("lGatewayType")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging() 
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class DebtorPhoneNumber_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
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
	
	Public ReadOnly Property tblDebtorPhoneNumber_Alls() As System.Data.Linq.Table(Of tblDebtorPhoneNumber_All)
		Get
			Return Me.GetTable(Of tblDebtorPhoneNumber_All)
		End Get
	End Property
End Class
