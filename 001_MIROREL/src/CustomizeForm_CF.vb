' Maps several SQL Server tables to LINQ to SQL entity classes and defines DataContext classes
' that build their mapping from the Table, Column and Database attributes. Each entity keeps one
' private field per column. Each property setter compares the new value with that field, raises
' PropertyChanging, stores the value and then raises PropertyChanged with the property's name.
' This lets a tracking DataContext record original values before an edit and mark the object as
' changed. When rows are loaded, LINQ to SQL writes straight into the fields named by Storage, so
' no events fire while materializing. Each DataContext exposes its tables through GetTable and
' reuses one shared AttributeMappingSource per context class.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblCompanyServiceSettings")>  _
Partial Public Class tblCompanyServiceSetting_List
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' Backing field for the identity primary key of the dbo.tblCompanyServiceSettings entity.
	''' Because the Column attribute names it as Storage, LINQ to SQL reads and writes it directly.
	''' Through AutoSync.OnInsert, the server-generated value is copied back into it after an insert
	''' is submitted.
	''' </summary>
	Private _lCompanyServiceSettingsID As Integer

	Private _lOCID As Integer

	Private _lOLID As Integer

	''' <summary>
	''' Nullable because the column is a plain Int without NOT NULL; Nothing stands for a database
	''' NULL, while the NOT NULL id columns are Integer and default to 0 on a new object.
	''' </summary>
	Private _lClientCompanyID As System.Nullable(Of Integer)

	Private _szOptionText1 As String

	Private _szOptionText2 As String

	''' <summary>
	''' A single shared instance with an empty property name is passed to PropertyChanging by every
	''' setter. Listeners are therefore never told which property is about to change, and no new
	''' args object is allocated for each set.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' IsDbGenerated keeps this column out of the INSERT so SQL Server assigns the identity; until
	''' SubmitChanges inserts the row, a new object holds 0 here.
	''' </summary>
	<Column(Storage:="_lCompanyServiceSettingsID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCompanyServiceSettingsID() As Integer
		Get
			Return Me._lCompanyServiceSettingsID
		End Get
		Set
			' Pattern shared by every setter: only a differing value is stored.
			' SendPropertyChanging runs before the field changes so a tracking DataContext can
			' snapshot the original value, and SendPropertyChanged follows the assignment.
			' Reversing the order would make the snapshot capture the new value. Assigning the
			' same value raises nothing.
			If ((Me._lCompanyServiceSettingsID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyServiceSettingsID = value
				Me.SendPropertyChanged("lCompanyServiceSettingsID")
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

	<Column(Storage:="_lClientCompanyID", DbType:="Int")>  _
	Public Property lClientCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			' Nullable(Of Integer).Equals treats two Nothing values as equal and Nothing versus 5
			' as different, always giving a Boolean. A VB = between nullables yields Nothing when
			' either side is Nothing.
			If (Me._lClientCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClientCompanyID = value
				Me.SendPropertyChanged("lClientCompanyID")
			End If
		End Set
	End Property

	<Column(Storage:="_szOptionText1", DbType:="VarChar(50)")>  _
	Public Property szOptionText1() As String
		Get
			Return Me._szOptionText1
		End Get
		Set
			' String.Equals compares ordinally and case-sensitively, and unlike VB's = operator it
			' does not treat Nothing as equal to an empty string. Changing Nothing to "" or "abc"
			' to "ABC" therefore counts as a change and raises both events.
			If (String.Equals(Me._szOptionText1, value) = false) Then
				Me.SendPropertyChanging
				Me._szOptionText1 = value
				Me.SendPropertyChanged("szOptionText1")
			End If
		End Set
	End Property

	<Column(Storage:="_szOptionText2", DbType:="VarChar(50)")>  _
	Public Property szOptionText2() As String
		Get
			Return Me._szOptionText2
		End Get
		Set
			If (String.Equals(Me._szOptionText2, value) = false) Then
				Me.SendPropertyChanging
				Me._szOptionText2 = value
				Me.SendPropertyChanged("szOptionText2")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Raises PropertyChanging only when a handler is attached; PropertyChangingEvent is the hidden
	''' delegate field VB generates for the event. It is Overridable, so a subclass can change how
	''' every setter's notification is sent.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Creates a new PropertyChangedEventArgs carrying the name passed by the setter, but only when
	''' a handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Database(Name:="BrivaNo_Test")>  _
Partial Public Class CompanySpecialRule_DCDataContext
	Inherits DataContext

	''' <summary>
	''' AttributeMappingSource builds the mapping model from the attributes on the entity classes;
	''' holding it in a Shared field lets every instance of this context reuse that model.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource

	Public Sub New()
		' The parameterless constructor reads its connection string from application settings.
		' This context and CompanySpecialRuleHistory_DCDataContext use
		' BrivaNo_TestConnectionString2, while CustomizeForm_DCDataContext uses
		' BrivaNo_TestConnectionString3.
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString2, mappingSource)
	End Sub

	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Uses a connection the caller already holds instead of building one from a string.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' The mappingSource parameter shadows the shared field here, so the caller's mapping source is
	''' passed to the base instead of the shared one.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public ReadOnly Property tblCompanySpecialRule_Alls() As Table(Of tblCompanySpecialRule_All)
		Get
			' GetTable returns this context's Table(Of T) for the entity type. Queries against it
			' are translated to SQL, and the objects it returns are tracked by this context for
			' SubmitChanges.
			Return Me.GetTable(Of tblCompanySpecialRule_All)
		End Get
	End Property
End Class

<Table(Name:="dbo.tblCompanySpecialRule")>  _
Partial Public Class tblCompanySpecialRule_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' Identity primary key of the dbo.tblCompanySpecialRule entity, assigned by the server on
	''' insert and copied back through AutoSync.OnInsert.
	''' </summary>
	Private _lCompanySpecialRuleID As Integer

	Private _lOCID As Integer

	''' <summary>
	''' lORID is the only nullable id column in this entity; lOCID, lOLID and lSpecialRuleTypeID are
	''' NOT NULL and are written as 0 if never set before an insert.
	''' </summary>
	Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer

	Private _lSpecialRuleTypeID As Integer

	''' <summary>
	''' Nullable(Of Byte) matches the TinyInt column, so values are limited to 0 through 255 on the
	''' .NET side as well.
	''' </summary>
	Private _bytAddOnCreation As System.Nullable(Of Byte)

	''' <summary>
	''' The date columns are SQL DateTime, which stores less precision than .NET Date ticks. A value
	''' saved and read back can therefore differ slightly and compare unequal in these setters.
	''' </summary>
	Private _dtInsertDate As System.Nullable(Of Date)

	Private _szInsertID As String

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	Private _szLastUpdateID As String

	Private _dtLastSyncDate As System.Nullable(Of Date)

	''' <summary>
	''' iConcurrencyID is an ordinary column: no property is marked IsVersion and none sets
	''' UpdateCheck. LINQ to SQL's default UpdateCheck.Always therefore puts every mapped column's
	''' original value into the WHERE clause of UPDATE and DELETE. A row changed by someone else
	''' makes SubmitChanges raise a ChangeConflictException.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Public Sub New()
		MyBase.New
	End Sub

	<Column(Storage:="_lCompanySpecialRuleID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCompanySpecialRuleID() As Integer
		Get
			Return Me._lCompanySpecialRuleID
		End Get
		Set
			If ((Me._lCompanySpecialRuleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanySpecialRuleID = value
				Me.SendPropertyChanged("lCompanySpecialRuleID")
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
			' Same Nullable.Equals comparison as the other nullable columns, so moving lORID from
			' 7 to Nothing raises both events.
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

	<Column(Storage:="_lSpecialRuleTypeID", DbType:="Int NOT NULL")>  _
	Public Property lSpecialRuleTypeID() As Integer
		Get
			Return Me._lSpecialRuleTypeID
		End Get
		Set
			If ((Me._lSpecialRuleTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lSpecialRuleTypeID = value
				Me.SendPropertyChanged("lSpecialRuleTypeID")
			End If
		End Set
	End Property

	<Column(Storage:="_bytAddOnCreation", DbType:="TinyInt")>  _
	Public Property bytAddOnCreation() As System.Nullable(Of Byte)
		Get
			Return Me._bytAddOnCreation
		End Get
		Set
			' Nullable.Equals checks HasValue before the value, so changing Nothing to 0 counts as
			' a change even though 0 is the Byte default.
			If (Me._bytAddOnCreation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytAddOnCreation = value
				Me.SendPropertyChanged("bytAddOnCreation")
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

	''' <summary>
	''' Declared as VarChar(50); the setter accepts a string of any length, and the limit applies
	''' only when the row reaches the database.
	''' </summary>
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

	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			' Example: setting iConcurrencyID from 1 to 2 raises PropertyChanging with an empty
			' name and then PropertyChanged with "iConcurrencyID"; setting 2 again raises nothing.
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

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

<Database(Name:="BrivaNo_Test")>  _
Partial Public Class CompanySpecialRuleHistory_DCDataContext
	Inherits DataContext

	''' <summary>
	''' This context has its own shared mapping source. It uses the same connection setting as
	''' CompanySpecialRule_DCDataContext, but objects loaded through one context are not tracked by
	''' the other.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource

	Public Sub New()
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString2, mappingSource)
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

	Public ReadOnly Property tblCompanySpecialRuleHistory_Alls() As Table(Of tblCompanySpecialRuleHistory_All)
		Get
			' Returns the tracked table for history rows; inserting a history row here and
			' changing a rule row through CompanySpecialRule_DCDataContext takes two separate
			' SubmitChanges calls.
			Return Me.GetTable(Of tblCompanySpecialRuleHistory_All)
		End Get
	End Property
End Class

<Table(Name:="dbo.tblCompanySpecialRuleHistory")>  _
Partial Public Class tblCompanySpecialRuleHistory_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' Identity key of the dbo.tblCompanySpecialRuleHistory entity. The entity carries the same id
	''' and audit columns as tblCompanySpecialRule_All, with szHistoryNote in place of
	''' bytAddOnCreation.
	''' </summary>
	Private _lCompanySpecialRuleHistoryID As Integer

	Private _lOCID As Integer

	Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer

	Private _lSpecialRuleTypeID As Integer

	''' <summary>
	''' Declared as VarChar(100), twice the width of the entity's other string columns.
	''' </summary>
	Private _szHistoryNote As String

	Private _dtInsertDate As System.Nullable(Of Date)

	Private _szInsertID As String

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	Private _szLastUpdateID As String

	Private _dtLastSyncDate As System.Nullable(Of Date)

	Private _iConcurrencyID As System.Nullable(Of Short)

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Public Sub New()
		MyBase.New
	End Sub

	<Column(Storage:="_lCompanySpecialRuleHistoryID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCompanySpecialRuleHistoryID() As Integer
		Get
			Return Me._lCompanySpecialRuleHistoryID
		End Get
		Set
			If ((Me._lCompanySpecialRuleHistoryID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanySpecialRuleHistoryID = value
				Me.SendPropertyChanged("lCompanySpecialRuleHistoryID")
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
			' A nullable lORID lets a history row be stored with NULL in that column, matching the
			' nullable column on the rule table.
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

	<Column(Storage:="_lSpecialRuleTypeID", DbType:="Int NOT NULL")>  _
	Public Property lSpecialRuleTypeID() As Integer
		Get
			Return Me._lSpecialRuleTypeID
		End Get
		Set
			If ((Me._lSpecialRuleTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lSpecialRuleTypeID = value
				Me.SendPropertyChanged("lSpecialRuleTypeID")
			End If
		End Set
	End Property

	<Column(Storage:="_szHistoryNote", DbType:="VarChar(100)")>  _
	Public Property szHistoryNote() As String
		Get
			Return Me._szHistoryNote
		End Get
		Set
			' Same ordinal, Nothing-aware comparison as the other string setters, so replacing a
			' Nothing note with "" is recorded as a change.
			If (String.Equals(Me._szHistoryNote, value) = false) Then
				Me.SendPropertyChanging
				Me._szHistoryNote = value
				Me.SendPropertyChanged("szHistoryNote")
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
	''' Every setter in this class routes its changing notification through here, so an override
	''' affects all twelve properties at once.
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

<Database(Name:="BrivaNo_Test")>  _
Partial Public Class CustomizeForm_DCDataContext
	Inherits DataContext

	''' <summary>
	''' Shared mapping model for this context, built once from the entity attributes.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource

	Public Sub New()
		' Uses BrivaNo_TestConnectionString3, a different setting from the one read by the two
		' special-rule contexts.
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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

	Public ReadOnly Property tblCustomizeForm_Alls() As Table(Of tblCustomizeForm_All)
		Get
			' GetTable returns the table object for this entity type. Changes made through this
			' property and tblCustomizeForm_Lists are sent by one SubmitChanges call on this
			' context, which wraps them in a single transaction by default.
			Return Me.GetTable(Of tblCustomizeForm_All)
		End Get
	End Property

	Public ReadOnly Property tblCustomizeForm_Lists() As Table(Of tblCustomizeForm_List)
		Get
			' Each read calls GetTable again, which returns the context's table for
			' tblCustomizeForm_List rather than opening a new connection or query.
			Return Me.GetTable(Of tblCustomizeForm_List)
		End Get
	End Property
End Class
