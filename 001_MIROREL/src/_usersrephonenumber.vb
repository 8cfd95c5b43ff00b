' Maps the SQL Server table dbo.tblUsersPhoneNumber to a LINQ to SQL entity and exposes it through
' a typed DataContext. The context builds its column mapping from the attributes on
' tblUsersPhoneNumber_All. Rows it loads come back as instances of that class. Each property
' setter tells the context about an edit before and after the field changes, and SubmitChanges
' turns the recorded edits into SQL.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class UsersPhoneNumber_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared, so the attribute mapping is built once per process and reused by every context made
	''' through the first three constructors.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		' The connection string comes from the application settings, so pointing this constructor
		' at another database means changing the setting rather than the code.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' A mapping source passed here replaces the shared attribute mapping for this instance only.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable returns the context's single Table for the entity type, so queries built here run
	''' against dbo.tblUsersPhoneNumber and share the context's identity cache.
	''' </summary>
	Public ReadOnly Property tblUsersPhoneNumber_Alls() As System.Data.Linq.Table(Of tblUsersPhoneNumber_All)
		Get
			Return Me.GetTable(Of tblUsersPhoneNumber_All)()
		End Get
	End Property
	
	''' <summary>
	''' Returns the same Table as tblUsersPhoneNumber_Alls, because both call GetTable with the same
	''' entity type; rows queried through either property are the same tracked objects.
	''' </summary>
	Public ReadOnly Property tblUsersPhoneNumber_Phones() As System.Data.Linq.Table(Of tblUsersPhoneNumber_All)
		Get
			Return Me.GetTable(Of tblUsersPhoneNumber_All)()
		End Get
	End Property
End Class

''' <summary>
''' Each instance is one row of the table. The change-notification interfaces let a DataContext
''' track edits without keeping a full copy of every row it loads.
''' </summary>
<Table(Name:="dbo.tblUsersPhoneNumber")>  _
Public Class tblUsersPhoneNumber_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared and named with the empty string, so PropertyChanging never says which property is
	''' about to change; handlers learn only that the object is about to be modified.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lUsersPhoneNumberID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lUsersID As Integer
	
	Private _lPhoneNumberTypeID As Integer
	
	Private _sCountryCode As String
	
	Private _sAreaCode As String
	
	Private _sPhoneNumber As String
	
	Private _szExtension As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The key is not marked as database-generated, so the caller must set a unique value before
	''' InsertOnSubmit. A new object that is never set inserts 0.
	''' </summary>
	<Column(Storage:="_lUsersPhoneNumberID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUsersPhoneNumberID() As Integer
		Get
			Return Me._lUsersPhoneNumberID
		End Get
		Set
			' The setter raises no events when the value is unchanged. Otherwise it raises
			' PropertyChanging before the assignment so a tracker can take the original values,
			' then raises PropertyChanged with the property name after the assignment.
			If ((Me._lUsersPhoneNumberID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUsersPhoneNumberID = value
				Me.SendPropertyChanged("lUsersPhoneNumberID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so assigning Nothing over
			' Nothing raises no events; assigning 5 over Nothing does.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_lPhoneNumberTypeID", DbType:="Int NOT NULL")>  _
	Public Property lPhoneNumberTypeID() As Integer
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If ((Me._lPhoneNumberTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPhoneNumberTypeID = value
				Me.SendPropertyChanged("lPhoneNumberTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SQL Server pads Char(3) values with spaces, so "1" saved here is read back as "1  ". Setting
	''' "1" again then counts as a change, because the two strings differ.
	''' </summary>
	<Column(Storage:="_sCountryCode", DbType:="Char(3)")>  _
	Public Property sCountryCode() As String
		Get
			Return Me._sCountryCode
		End Get
		Set
			' String.Equals compares ordinally and case-sensitively and allows Nothing on either
			' side, so "abc" over "ABC" raises both events.
			If (String.Equals(Me._sCountryCode, value) = false) Then
				Me.SendPropertyChanging
				Me._sCountryCode = value
				Me.SendPropertyChanged("sCountryCode")
			End If
		End Set
	End Property
	
	<Column(Storage:="_sAreaCode", DbType:="Char(3)")>  _
	Public Property sAreaCode() As String
		Get
			Return Me._sAreaCode
		End Get
		Set
			If (String.Equals(Me._sAreaCode, value) = false) Then
				Me.SendPropertyChanging
				Me._sAreaCode = value
				Me.SendPropertyChanged("sAreaCode")
			End If
		End Set
	End Property
	
	<Column(Storage:="_sPhoneNumber", DbType:="Char(7)")>  _
	Public Property sPhoneNumber() As String
		Get
			Return Me._sPhoneNumber
		End Get
		Set
			If (String.Equals(Me._sPhoneNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._sPhoneNumber = value
				Me.SendPropertyChanged("sPhoneNumber")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szExtension", DbType:="VarChar(10)")>  _
	Public Property szExtension() As String
		Get
			Return Me._szExtension
		End Get
		Set
			If (String.Equals(Me._szExtension, value) = false) Then
				Me.SendPropertyChanging
				Me._szExtension = value
				Me.SendPropertyChanged("szExtension")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
	''' No column in this class sets IsVersion, so this SmallInt column gets no special concurrency
	''' handling from the mapping; code that wants it to change must assign it.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Handlers run before the field is written, so they still see the old value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new event-args object is allocated on every change because the property name differs
	''' between calls.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
