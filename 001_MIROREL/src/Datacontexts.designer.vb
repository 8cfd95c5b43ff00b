Option Strict On
Option Explicit On



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidTimeZones")>  _
Public Class tblValidTimeZone_ALL
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lTimeZoneID As Integer
	
	Private _szTimeZoneName As String
	
	Private _lDifferential As Integer
	
	Private _iSequence As Integer
	
	Private _dtLastSyncDate As Global.System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
	
	Private _iConcurrencyID As Global.System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTimeZoneID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lTimeZoneID() As Integer
		Get
			Return Me._lTimeZoneID
		End Get
		Set
			If ((Me._lTimeZoneID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lTimeZoneID = value
				Me.SendPropertyChanged("lTimeZoneID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTimeZoneName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szTimeZoneName() As String
		Get
			Return Me._szTimeZoneName
		End Get
		Set
			If (String.Equals(Me._szTimeZoneName, value) = false) Then
				Me.SendPropertyChanging
				Me._szTimeZoneName = value
				Me.SendPropertyChanged("szTimeZoneName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDifferential", DbType:="Int NOT NULL")>  _
	Public Property lDifferential() As Integer
		Get
			Return Me._lDifferential
		End Get
		Set
			If ((Me._lDifferential = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lDifferential = value
				Me.SendPropertyChanged("lDifferential")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="Int NOT NULL")>  _
	Public Property iSequence() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidTimeZones")>  _
Public Class tblValidTimeZone_List
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lTimeZoneID As Integer
	
	Private _szTimeZoneName As String
	
	Private _lDifferential As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTimeZoneID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lTimeZoneID() As Integer
		Get
			Return Me._lTimeZoneID
		End Get
		Set
			If ((Me._lTimeZoneID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lTimeZoneID = value
				Me.SendPropertyChanged("lTimeZoneID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTimeZoneName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szTimeZoneName() As String
		Get
			Return Me._szTimeZoneName
		End Get
		Set
			If (String.Equals(Me._szTimeZoneName, value) = false) Then
				Me.SendPropertyChanging
				Me._szTimeZoneName = value
				Me.SendPropertyChanged("szTimeZoneName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDifferential", DbType:="Int NOT NULL")>  _
	Public Property lDifferential() As Integer
		Get
			Return Me._lDifferential
		End Get
		Set
			If ((Me._lDifferential = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lDifferential = value
				Me.SendPropertyChanged("lDifferential")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidUpdateType_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblValidUpdateType_Alls() As Global.System.Data.Linq.Table(Of tblValidUpdateType_All)
		Get
			Return Me.GetTable(Of tblValidUpdateType_All)
		End Get
	End Property
	
	Public ReadOnly Property tblValidUpdateType_Lists() As Global.System.Data.Linq.Table(Of tblValidUpdateType_List)
		Get
			Return Me.GetTable(Of tblValidUpdateType_List)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidUpdateType")>  _
Public Class tblValidUpdateType_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lUpdateTypeID As Integer
	
	Private _szUpdateTypeName As String
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUpdateTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUpdateTypeID() As Integer
		Get
			Return Me._lUpdateTypeID
		End Get
		Set
			If ((Me._lUpdateTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUpdateTypeID = value
				Me.SendPropertyChanged("lUpdateTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUpdateTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szUpdateTypeName() As String
		Get
			Return Me._szUpdateTypeName
		End Get
		Set
			If (String.Equals(Me._szUpdateTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szUpdateTypeName = value
				Me.SendPropertyChanged("szUpdateTypeName")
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
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidUpdateType")>  _
Public Class tblValidUpdateType_List
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lUpdateTypeID As Integer
	
	Private _szUpdateTypeName As String
	
	Private _iSequence As Short
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUpdateTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUpdateTypeID() As Integer
		Get
			Return Me._lUpdateTypeID
		End Get
		Set
			If ((Me._lUpdateTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUpdateTypeID = value
				Me.SendPropertyChanged("lUpdateTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUpdateTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szUpdateTypeName() As String
		Get
			Return Me._szUpdateTypeName
		End Get
		Set
			If (String.Equals(Me._szUpdateTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szUpdateTypeName = value
				Me.SendPropertyChanged("szUpdateTypeName")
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
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidUserCertificateType_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblValidUserCertificateType_Alls() As Global.System.Data.Linq.Table(Of tblValidUserCertificateType_All)
		Get
			Return Me.GetTable(Of tblValidUserCertificateType_All)
		End Get
	End Property
	
	Public ReadOnly Property tblValidUserCertificateType_Lists() As Global.System.Data.Linq.Table(Of tblValidUserCertificateType_List)
		Get
			Return Me.GetTable(Of tblValidUserCertificateType_List)
		End Get
	End Property
End Class
