''' <summary>
''' Maps a database to LINQ to SQL classes: a data context that opens connections and serves table
''' objects, and an entity class whose properties map columns of dbo.tblProximityUpdate. Each entity
''' setter compares the new value with the stored one and does nothing if they are equal. Otherwise
''' it raises PropertyChanging before writing the field and PropertyChanged, with the property name,
''' after writing it. A context that tracks the entity can use the first event to keep the original
''' values and the second to mark the row as changed for the next submit.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class RCAgentDNU_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Built once from the mapping attributes on the entity classes and shared by the constructors
	''' that take no mapping source, so the attribute metadata is read a single time for all
	''' instances.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
	''' <summary>
	''' Takes its connection string from the application settings entry
	''' BrivaNo_TestConnectionString3.
	''' </summary>
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mapping source parameter hides the shared field, so the caller's mapping is used in
	''' place of the attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable is called on each read and returns the context's table for that entity type; a
	''' query against it runs only when it is enumerated.
	''' </summary>
	Public ReadOnly Property tblRCAgentDNU_Alls() As System.Data.Linq.Table(Of tblRCAgentDNU_All)
		Get
			Return Me.GetTable(Of tblRCAgentDNU_All)()
		End Get
	End Property
End Class

''' <summary>
''' Entity for one proximity update row: the key, integer and nullable foreign-style values,
''' coordinates and distance kept as text, and audit and sync columns.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblProximityUpdate")>  _
Public Class tblProximityUpdate
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every PropertyChanging event; its empty property name means no single property is
	''' named, which avoids one allocation per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _sProximityUpdateID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _szUsersLatitude As String
	
	Private _szUsersLongitude As String
	
	Private _szDistanceFromLocation As String
	
	Private _sAssignmentUpdateID As String
	
	Private _sAssignmentID As String
	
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
	
	''' <summary>
	''' Primary key column: a 36-character fixed-length string that cannot be null, and the only key
	''' member of the entity.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sProximityUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sProximityUpdateID() As String
		Get
			Return Me._sProximityUpdateID
		End Get
		Set
			' String.Equals compares ordinally and case-sensitively, and two Nothing values are
			' equal, so changing "a" to "A" raises both events while writing Nothing over Nothing
			' raises none.
			If (String.Equals(Me._sProximityUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._sProximityUpdateID = value
				Me.SendPropertyChanged("sProximityUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Plain integer comparison: writing the same number again fires no events and leaves
			' the entity unchanged.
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
			' Nullable Equals treats Nothing as equal only to Nothing, so setting 0 on a field
			' that holds Nothing counts as a change and fires both events.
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
	
	''' <summary>
	''' The coordinates are stored as text and not parsed here; the setter accepts any string,
	''' including Nothing, even though the column is NOT NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUsersLatitude", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szUsersLatitude() As String
		Get
			Return Me._szUsersLatitude
		End Get
		Set
			If (String.Equals(Me._szUsersLatitude, value) = false) Then
				Me.SendPropertyChanging
				Me._szUsersLatitude = value
				Me.SendPropertyChanged("szUsersLatitude")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUsersLongitude", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szUsersLongitude() As String
		Get
			Return Me._szUsersLongitude
		End Get
		Set
			If (String.Equals(Me._szUsersLongitude, value) = false) Then
				Me.SendPropertyChanging
				Me._szUsersLongitude = value
				Me.SendPropertyChanged("szUsersLongitude")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The distance is also text, so any numeric formatting or units come from whoever sets it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDistanceFromLocation", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szDistanceFromLocation() As String
		Get
			Return Me._szDistanceFromLocation
		End Get
		Set
			If (String.Equals(Me._szDistanceFromLocation, value) = false) Then
				Me.SendPropertyChanging
				Me._szDistanceFromLocation = value
				Me.SendPropertyChanged("szDistanceFromLocation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentUpdateID() As String
		Get
			Return Me._sAssignmentUpdateID
		End Get
		Set
			If (String.Equals(Me._sAssignmentUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentUpdateID = value
				Me.SendPropertyChanged("sAssignmentUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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
	
	''' <summary>
	''' A null date means Nothing; comparisons follow the same Nullable Equals rule as the other
	''' nullable fields.
	''' </summary>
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
	
	''' <summary>
	''' Mapped as an ordinary nullable SmallInt with no version flag, so nothing in this class sets
	''' or increments it; callers must set it themselves.
	''' </summary>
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
	
	''' <summary>
	''' Called before the field is written, so listeners see the entity still holding its old value;
	''' subclasses may override it to add their own behaviour.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the delegate field Visual Basic creates for the event; the
		' event is raised only when at least one handler is attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, Global.MIROREL.tblProximityUpdate.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, with a new argument that names the property, so listeners
	''' can re-read just that value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
