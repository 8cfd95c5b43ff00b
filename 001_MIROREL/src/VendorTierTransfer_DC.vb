' Maps two SQL Server tables onto LINQ to SQL entity classes and defines two DataContext classes
' that open a connection and hand out typed tables. A context builds its queries from attribute
' metadata. LINQ to SQL fills each entity by writing its private storage fields directly, and
' callers then edit the public properties. Every setter that sees a real change raises
' PropertyChanging before the assignment and PropertyChanged after it, which lets the context
' record original values and turn the differences into UPDATE statements on SubmitChanges. Each
' entity class shares one PropertyChangingEventArgs instance, and each context class shares one
' MappingSource across all its instances.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblVendorPlacementLookup")>  _
Partial Public Class tblVendorPlacementLookup_All
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Private fields hold the row. Each ColumnAttribute names one of them as Storage, so rows read
	''' from the database are written here without running the setters and raise no change events.
	''' Value-type fields are Nullable exactly where the mapped column lacks NOT NULL.
	''' </summary>
	Private _lVendorPlacementLookupID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As System.Nullable(Of Integer)
	
	Private _lPlacementLevelID As Integer
	
	Private _lPlacementSubLevelID As System.Nullable(Of Integer)
	
	Private _lCompanyID As Integer
	
	Private _lCompanyLocationID As Integer
	
	Private _lUsersID As System.Nullable(Of Integer)
	
	Private _lClientCompanyID As System.Nullable(Of Integer)
	
	Private _lClientLocationID As System.Nullable(Of Integer)
	
	Private _lClientUsersID As System.Nullable(Of Integer)
	
	Private _szVendorID As String
	
	Private _lVendorTypeID As System.Nullable(Of Integer)
	
	Private _dblPlacementPercentage As Double
	
	Private _lPlacementStateID As System.Nullable(Of Integer)
	
	Private _sPlacementStateCode As String
	
	Private _lAssignmentCount As System.Nullable(Of Integer)
	
	Private _lIntegrationPartnerID As Integer
	
	Private _bytDisabled As System.Nullable(Of Byte)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	''' <summary>
	''' One shared, empty-named instance is passed with every PropertyChanging event, so no
	''' allocation happens per change. Handlers cannot learn from these arguments which property is
	''' about to change; the name is only reported by PropertyChanged afterwards.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	''' <summary>
	''' Leaves every field at its default: 0 for each Integer and Double, and Nothing for every
	''' string and Nullable field. A new row submitted without assignments sends those values,
	''' except the identity key, which is not sent on insert.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The key is generated by the database. LINQ to SQL leaves it out of INSERT statements and,
	''' because of AutoSync.OnInsert, reads the new identity back into _lVendorPlacementLookupID
	''' after SubmitChanges, so any value assigned before the insert is replaced. As the primary
	''' key, it is also what the context uses to match objects to rows.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorPlacementLookupID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lVendorPlacementLookupID() As Integer
		Get
			Return Me._lVendorPlacementLookupID
		End Get
		Set
			' This setter pattern is shared by every mapped property. When the new value equals
			' the stored one nothing happens, so assigning 5 over 5 raises no events and leaves
			' the entity unmodified in the change tracker. Otherwise PropertyChanging must fire
			' before the field changes, since a tracking context copies the original values at
			' that moment, and PropertyChanged follows with the property name.
			If ((Me._lVendorPlacementLookupID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lVendorPlacementLookupID = value
				' The name is a string literal, so renaming this property without editing the
				' literal would report a name that no binding or listener recognises.
				Me.SendPropertyChanged("lVendorPlacementLookupID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' An Int NOT NULL column maps to a plain Integer, so it can never be Nothing; a new entity
	''' sends 0 here unless the caller assigns a value.
	''' </summary>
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
			' Nullable(Of Integer).Equals treats two empty values as equal and an empty value as
			' different from any number. Nothing over Nothing raises no events, while Nothing to
			' 0, or 7 to Nothing, does, so clearing a value is tracked as a change.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
	Public Property lOLID() As System.Nullable(Of Integer)
		Get
			Return Me._lOLID
		End Get
		Set
			If (Me._lOLID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlacementLevelID", DbType:="Int NOT NULL")>  _
	Public Property lPlacementLevelID() As Integer
		Get
			Return Me._lPlacementLevelID
		End Get
		Set
			If ((Me._lPlacementLevelID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPlacementLevelID = value
				Me.SendPropertyChanged("lPlacementLevelID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlacementSubLevelID", DbType:="Int")>  _
	Public Property lPlacementSubLevelID() As System.Nullable(Of Integer)
		Get
			Return Me._lPlacementSubLevelID
		End Get
		Set
			If (Me._lPlacementSubLevelID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPlacementSubLevelID = value
				Me.SendPropertyChanged("lPlacementSubLevelID")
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
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyLocationID() As Integer
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If ((Me._lCompanyLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyLocationID = value
				Me.SendPropertyChanged("lCompanyLocationID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int")>  _
	Public Property lClientLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If (Me._lClientLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClientLocationID = value
				Me.SendPropertyChanged("lClientLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientUsersID", DbType:="Int")>  _
	Public Property lClientUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientUsersID
		End Get
		Set
			If (Me._lClientUsersID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClientUsersID = value
				Me.SendPropertyChanged("lClientUsersID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is NOT NULL and CanBeNull is false, so this string must hold a value before the
	''' row is submitted; VarChar(70) bounds its length on the server.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVendorID", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szVendorID() As String
		Get
			Return Me._szVendorID
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally with
			' case. Changing "ab" to "AB" counts as a change and raises both events, while Nothing
			' to Nothing does not.
			If (String.Equals(Me._szVendorID, value) = false) Then
				Me.SendPropertyChanging
				Me._szVendorID = value
				Me.SendPropertyChanged("szVendorID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorTypeID", DbType:="Int")>  _
	Public Property lVendorTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lVendorTypeID
		End Get
		Set
			If (Me._lVendorTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lVendorTypeID = value
				Me.SendPropertyChanged("lVendorTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dblPlacementPercentage", DbType:="Float NOT NULL")>  _
	Public Property dblPlacementPercentage() As Double
		Get
			Return Me._dblPlacementPercentage
		End Get
		Set
			' The test is exact Double equality. If 0.1 + 0.2 is stored and 0.3 is assigned, the
			' two differ in the last bit and events are raised. Because NaN never equals itself,
			' assigning NaN over NaN also counts as a change.
			If ((Me._dblPlacementPercentage = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dblPlacementPercentage = value
				Me.SendPropertyChanged("dblPlacementPercentage")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlacementStateID", DbType:="Int")>  _
	Public Property lPlacementStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lPlacementStateID
		End Get
		Set
			If (Me._lPlacementStateID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPlacementStateID = value
				Me.SendPropertyChanged("lPlacementStateID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(2) is fixed width, so a one-character code such as "A" comes back from the database
	''' padded to "A ", and it then compares unequal to "A" in the setter below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPlacementStateCode", DbType:="Char(2)")>  _
	Public Property sPlacementStateCode() As String
		Get
			Return Me._sPlacementStateCode
		End Get
		Set
			If (String.Equals(Me._sPlacementStateCode, value) = false) Then
				Me.SendPropertyChanging
				Me._sPlacementStateCode = value
				Me.SendPropertyChanged("sPlacementStateCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentCount", DbType:="Int")>  _
	Public Property lAssignmentCount() As System.Nullable(Of Integer)
		Get
			Return Me._lAssignmentCount
		End Get
		Set
			If (Me._lAssignmentCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lAssignmentCount = value
				Me.SendPropertyChanged("lAssignmentCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int NOT NULL")>  _
	Public Property lIntegrationPartnerID() As Integer
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set
			If ((Me._lIntegrationPartnerID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lIntegrationPartnerID = value
				Me.SendPropertyChanged("lIntegrationPartnerID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' TinyInt maps to Byte, so only values 0 through 255, or Nothing, fit in this property.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", DbType:="TinyInt")>  _
	Public Property bytDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._bytDisabled
		End Get
		Set
			If (Me._bytDisabled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytDisabled = value
				Me.SendPropertyChanged("bytDisabled")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SQL DateTime cannot hold Date.MinValue, so a date that has no value should be left as
	''' Nothing, which is sent as NULL, rather than as the default Date.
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
	
	''' <summary>
	''' The audit columns are plain mapped values. Nothing in this class fills them, so whoever
	''' inserts or updates a row sets the user and date fields; VarChar(50) bounds the user strings.
	''' </summary>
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
	''' No column in this class is marked IsVersion and none sets UpdateCheck. LINQ to SQL therefore
	''' checks every mapped column's original value in the WHERE clause of UPDATE and DELETE. This
	''' column is compared like any other, and a row changed elsewhere since it was read makes
	''' SubmitChanges raise ChangeConflictException.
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
	''' A tracking DataContext subscribes here. As long as this event is raised before each change,
	''' the context does not need to keep a full copy of every loaded entity.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a derived class can intercept the notification. The test on the VB-generated
	''' PropertyChangingEvent field skips raising when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Checking for a handler first means the PropertyChangedEventArgs object is only allocated
	''' when someone listens.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="Brivano_Test")>  _
Partial Public Class VendorTierTransfer_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared, so the attribute-based mapping model is built once per class and reused by every
	''' context instance instead of being rebuilt on each construction.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	''' <summary>
	''' Reads the connection string from application settings on each construction. The other
	''' overloads let a caller supply a different string or an existing IDbConnection while still
	''' using the shared mapping.
	''' </summary>
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Here the parameter named mappingSource hides the shared field, so the caller's mapping is
	''' used in place of the attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable returns this context's table for the entity type, and queries built on it run
	''' against dbo.tblVendorTierTransfer only when enumerated. Because the entity has a primary
	''' key, a row read twice through the same context yields the same object.
	''' </summary>
	Public ReadOnly Property tblVendorTierTransfer_ALLs() As System.Data.Linq.Table(Of tblVendorTierTransfer_ALL)
		Get
			Return Me.GetTable(Of tblVendorTierTransfer_ALL)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblVendorTierTransfer")>  _
Partial Public Class tblVendorTierTransfer_ALL
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' The same field rules apply as in the lookup class: LINQ to SQL writes each field directly on
	''' load, and value-type fields are Nullable where the column allows NULL.
	''' </summary>
	Private _lVendorTierTransferID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As System.Nullable(Of Integer)
	
	Private _lTierLevelID As Integer
	
	Private _lTierTypeID As System.Nullable(Of Integer)
	
	Private _lTierDays As Integer
	
	Private _lCompanyID As Integer
	
	Private _lCompanyLocationID As Integer
	
	Private _lTierStatusID As System.Nullable(Of Integer)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Unlike the lookup class, this key is not database-generated. The caller must assign a unique
	''' lVendorTierTransferID before inserting, since the default 0 is sent as it is, and a second
	''' row carrying the same value is rejected by the primary key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorTierTransferID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lVendorTierTransferID() As Integer
		Get
			Return Me._lVendorTierTransferID
		End Get
		Set
			' LINQ to SQL refuses a change to the key of an entity it is already tracking and
			' reports it at SubmitChanges. The setter itself applies no such check and raises its
			' events as usual.
			If ((Me._lVendorTierTransferID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lVendorTierTransferID = value
				Me.SendPropertyChanged("lVendorTierTransferID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
	Public Property lOLID() As System.Nullable(Of Integer)
		Get
			Return Me._lOLID
		End Get
		Set
			If (Me._lOLID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTierLevelID", DbType:="Int NOT NULL")>  _
	Public Property lTierLevelID() As Integer
		Get
			Return Me._lTierLevelID
		End Get
		Set
			If ((Me._lTierLevelID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lTierLevelID = value
				Me.SendPropertyChanged("lTierLevelID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTierTypeID", DbType:="Int")>  _
	Public Property lTierTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lTierTypeID
		End Get
		Set
			If (Me._lTierTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTierTypeID = value
				Me.SendPropertyChanged("lTierTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A NOT NULL Integer, so a day count that was never assigned is sent as 0 and cannot be told
	''' apart from a real 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTierDays", DbType:="Int NOT NULL")>  _
	Public Property lTierDays() As Integer
		Get
			Return Me._lTierDays
		End Get
		Set
			If ((Me._lTierDays = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lTierDays = value
				Me.SendPropertyChanged("lTierDays")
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
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyLocationID() As Integer
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If ((Me._lCompanyLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyLocationID = value
				Me.SendPropertyChanged("lCompanyLocationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable, so Nothing is written as NULL and compares equal to another Nothing in the setter,
	''' raising no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTierStatusID", DbType:="Int")>  _
	Public Property lTierStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lTierStatusID
		End Get
		Set
			If (Me._lTierStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTierStatusID = value
				Me.SendPropertyChanged("lTierStatusID")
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
	
	''' <summary>
	''' As in the lookup class, nothing marks this as a version column. This code never increments
	''' it, and conflicts are detected by comparing every mapped column's original value.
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
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' These are the same notification helpers as in the lookup class; each class keeps its own
	''' shared empty PropertyChangingEventArgs.
	''' </summary>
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
Partial Public Class VendorTierTransferAssignment_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' This is a separate shared mapping source for this context class, so the two context classes
	''' build and cache their mapping models independently.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	''' <summary>
	''' Uses the same application-settings connection string as the other context class, so both
	''' reach the same server unless a connection is passed in.
	''' </summary>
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
	
	''' <summary>
	''' A typed table built the same way as the first context's table; queries composed on it are
	''' deferred until enumeration.
	''' </summary>
	Public ReadOnly Property tblVendorTierTransferAssignment_Alls() As System.Data.Linq.Table(Of tblVendorTierTransferAssignment_All)
		Get
			Return Me.GetTable(Of tblVendorTierTransferAssignment_All)
		End Get
	End Property
End Class
