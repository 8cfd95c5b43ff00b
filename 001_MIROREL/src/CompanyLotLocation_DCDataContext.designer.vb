#Region "Imports statements"
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

#End Region

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class CompanyLotLocation_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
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
	
	Public ReadOnly Property tblCompanyLotLocation_Alls() As System.Data.Linq.Table(Of tblCompanyLotLocation_All)
		Get
			Return Me.GetTable(Of tblCompanyLotLocation_All)
		End Get
	End Property
	
	Public ReadOnly Property tblCompanyLotLocation_Transports() As System.Data.Linq.Table(Of tblCompanyLotLocation_Transport)
		Get
			Return Me.GetTable(Of tblCompanyLotLocation_Transport)
		End Get
	End Property
End Class

	<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompanyLotLocation")>  _
	Public Class tblCompanyLotLocation_All
		Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
		Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
		
		Private _lCompanyLotLocationID As Integer
		
		Private _lOCID As Integer
		
		Private _lORID As System.Nullable(Of Integer)
		
		Private _lOLID As Integer
		
		Private _szLotLocationName As String
		
		Private _szLotAddress1 As String
		
		Private _szLotAddress2 As String
		
		Private _szLotCity As String
		
		Private _szLotZipcode As String
		
		Private _szLotLatitude As String
		
		Private _szLotLongitude As String
		
		Private _szLotCounty As String
		
		Private _lLotStateID As Integer
		
		Private _lLotCountryID As System.Nullable(Of Integer)
		
		Private _sBusinessPhoneCountryCode As String
		
		Private _sBusinessPhoneAreaCode As String
		
		Private _sBusinessPhone As String
		
		Private _sBusinessFAXCountryCode As String
		
		Private _sBusinessFAXAreaCode As String
		
		Private _sBusinessFAX As String
		
		Private _szLotSize As String
		
		Private _iVehicleCapacity As System.Nullable(Of Short)
		
		Private _szLotKey As String
		
		Private _dtLastSyncDate As System.Nullable(Of Date)
		
		Private _szInsertID As String
		
		Private _dtInsertDate As System.Nullable(Of Date)
		
		Private _szLastUpdateID As String
		
		Private _dtLastUpdateDate As System.Nullable(Of Date)
		
		Private _iConcurrencyID As System.Nullable(Of Short)
		
		Private _intInventoryExeptionDays As System.Nullable(Of Integer)
		
		Private _bytLotDisabled As System.Nullable(Of Byte)
		
		Private _bytTransportLot As System.Nullable(Of Byte)
		
		Public Sub New()
			MyBase.New
		End Sub
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLotLocationID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
		Public Property lCompanyLotLocationID() As Integer
			Get
				Return Me._lCompanyLotLocationID
			End Get
			Set
				If ((Me._lCompanyLotLocationID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lCompanyLotLocationID = value
					Me.SendPropertyChanged("lCompanyLotLocationID")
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotLocationName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
		Public Property szLotLocationName() As String
			Get
				Return Me._szLotLocationName
			End Get
			Set
				If (String.Equals(Me._szLotLocationName, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotLocationName = value
					Me.SendPropertyChanged("szLotLocationName")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
		Public Property szLotAddress1() As String
			Get
				Return Me._szLotAddress1
			End Get
			Set
				If (String.Equals(Me._szLotAddress1, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotAddress1 = value
					Me.SendPropertyChanged("szLotAddress1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress2", DbType:="VarChar(50)")>  _
		Public Property szLotAddress2() As String
			Get
				Return Me._szLotAddress2
			End Get
			Set
				If (String.Equals(Me._szLotAddress2, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotAddress2 = value
					Me.SendPropertyChanged("szLotAddress2")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
		Public Property szLotCity() As String
			Get
				Return Me._szLotCity
			End Get
			Set
				If (String.Equals(Me._szLotCity, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotCity = value
					Me.SendPropertyChanged("szLotCity")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotZipcode", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
		Public Property szLotZipcode() As String
			Get
				Return Me._szLotZipcode
			End Get
			Set
				If (String.Equals(Me._szLotZipcode, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotZipcode = value
					Me.SendPropertyChanged("szLotZipcode")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotLatitude", DbType:="VarChar(20)")>  _
		Public Property szLotLatitude() As String
			Get
				Return Me._szLotLatitude
			End Get
			Set
				If (String.Equals(Me._szLotLatitude, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotLatitude = value
					Me.SendPropertyChanged("szLotLatitude")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotLongitude", DbType:="VarChar(20)")>  _
		Public Property szLotLongitude() As String
			Get
				Return Me._szLotLongitude
			End Get
			Set
				If (String.Equals(Me._szLotLongitude, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotLongitude = value
					Me.SendPropertyChanged("szLotLongitude")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCounty", DbType:="VarChar(50)")>  _
		Public Property szLotCounty() As String
			Get
				Return Me._szLotCounty
			End Get
			Set
				If (String.Equals(Me._szLotCounty, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotCounty = value
					Me.SendPropertyChanged("szLotCounty")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotStateID", DbType:="Int NOT NULL")>  _
		Public Property lLotStateID() As Integer
			Get
				Return Me._lLotStateID
			End Get
			Set
				If ((Me._lLotStateID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lLotStateID = value
					Me.SendPropertyChanged("lLotStateID")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotCountryID", DbType:="Int")>  _
		Public Property lLotCountryID() As System.Nullable(Of Integer)
			Get
				Return Me._lLotCountryID
			End Get
			Set
				If (Me._lLotCountryID.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._lLotCountryID = value
					Me.SendPropertyChanged("lLotCountryID")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneCountryCode", DbType:="Char(3)")>  _
		Public Property sBusinessPhoneCountryCode() As String
			Get
				Return Me._sBusinessPhoneCountryCode
			End Get
			Set
				If (String.Equals(Me._sBusinessPhoneCountryCode, value) = false) Then
					Me.SendPropertyChanging
					Me._sBusinessPhoneCountryCode = value
					Me.SendPropertyChanged("sBusinessPhoneCountryCode")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhoneAreaCode", DbType:="Char(3)")>  _
		Public Property sBusinessPhoneAreaCode() As String
			Get
				Return Me._sBusinessPhoneAreaCode
			End Get
			Set
				If (String.Equals(Me._sBusinessPhoneAreaCode, value) = false) Then
					Me.SendPropertyChanging
					Me._sBusinessPhoneAreaCode = value
					Me.SendPropertyChanged("sBusinessPhoneAreaCode")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessPhone", DbType:="Char(7)")>  _
		Public Property sBusinessPhone() As String
			Get
				Return Me._sBusinessPhone
			End Get
			Set
				If (String.Equals(Me._sBusinessPhone, value) = false) Then
					Me.SendPropertyChanging
					Me._sBusinessPhone = value
					Me.SendPropertyChanged("sBusinessPhone")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXCountryCode", DbType:="Char(3)")>  _
		Public Property sBusinessFAXCountryCode() As String
			Get
				Return Me._sBusinessFAXCountryCode
			End Get
			Set
				If (String.Equals(Me._sBusinessFAXCountryCode, value) = false) Then
					Me.SendPropertyChanging
					Me._sBusinessFAXCountryCode = value
					Me.SendPropertyChanged("sBusinessFAXCountryCode")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAXAreaCode", DbType:="Char(3)")>  _
		Public Property sBusinessFAXAreaCode() As String
			Get
				Return Me._sBusinessFAXAreaCode
			End Get
			Set
				If (String.Equals(Me._sBusinessFAXAreaCode, value) = false) Then
					Me.SendPropertyChanging
					Me._sBusinessFAXAreaCode = value
					Me.SendPropertyChanged("sBusinessFAXAreaCode")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBusinessFAX", DbType:="Char(7)")>  _
		Public Property sBusinessFAX() As String
			Get
				Return Me._sBusinessFAX
			End Get
			Set
				If (String.Equals(Me._sBusinessFAX, value) = false) Then
					Me.SendPropertyChanging
					Me._sBusinessFAX = value
					Me.SendPropertyChanged("sBusinessFAX")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotSize", DbType:="VarChar(50)")>  _
		Public Property szLotSize() As String
			Get
				Return Me._szLotSize
			End Get
			Set
				If (String.Equals(Me._szLotSize, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotSize = value
					Me.SendPropertyChanged("szLotSize")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iVehicleCapacity", DbType:="SmallInt")>  _
		Public Property iVehicleCapacity() As System.Nullable(Of Short)
			Get
				Return Me._iVehicleCapacity
			End Get
			Set
				If (Me._iVehicleCapacity.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._iVehicleCapacity = value
					Me.SendPropertyChanged("iVehicleCapacity")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotKey", DbType:="VarChar(50)")>  _
		Public Property szLotKey() As String
			Get
				Return Me._szLotKey
			End Get
			Set
				If (String.Equals(Me._szLotKey, value) = false) Then
					Me.SendPropertyChanging
					Me._szLotKey = value
					Me.SendPropertyChanged("szLotKey")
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_intInventoryExeptionDays", DbType:="Int")>  _
		Public Property intInventoryExeptionDays() As System.Nullable(Of Integer)
			Get
				Return Me._intInventoryExeptionDays
			End Get
			Set
				If (Me._intInventoryExeptionDays.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._intInventoryExeptionDays = value
					Me.SendPropertyChanged("intInventoryExeptionDays")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLotDisabled", DbType:="TinyInt")>  _
		Public Property bytLotDisabled() As System.Nullable(Of Byte)
			Get
				Return Me._bytLotDisabled
			End Get
			Set
				If (Me._bytLotDisabled.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._bytLotDisabled = value
					Me.SendPropertyChanged("bytLotDisabled")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTransportLot", DbType:="TinyInt")>  _
		Public Property bytTransportLot() As System.Nullable(Of Byte)
			Get
				Return Me._bytTransportLot
			End Get
			Set
				If (Me._bytTransportLot.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._bytTransportLot = value
					Me.SendPropertyChanged("bytTransportLot")
				End If
			End Set
		End Property
		
		Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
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
