' Defines a LINQ to SQL DataContext with two entity types that both map dbo.tblAgentInstructions.
' tblAgentInstruction_All covers the full column set keyed by sAgentInstructionsID, while
' tblAgentInstruction_Instructions covers only the key, sAssignmentID and the instruction text, so
' queries through it read just those three columns. Every property setter follows one pattern: it
' compares the new value with the stored one and, only on a difference, raises PropertyChanging,
' stores the value, then raises PropertyChanged with the property name. The context's change
' tracker learns about edits through these events.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AgentInstructions_DCDataContext
	Inherits System.Data.Linq.DataContext

	''' <summary>
	''' Shared by all instances, so every context built by the constructors without a mapping
	''' argument uses this one attribute-based mapping source.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	Public Sub New()
		' Takes its connection from the BrivaNoConnectionString setting; the other constructors
		' take it from the caller.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	''' <summary>
	''' Takes a connection string or an existing connection from the caller; the mapping still comes
	''' from the shared field.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter hides the shared field of the same name, so these two overloads
	''' pass the caller's mapping source to the base class instead.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable returns the context's table for the entity type; queries on it become SQL over
	''' dbo.tblAgentInstructions with all twelve mapped columns.
	''' </summary>
	Public ReadOnly Property tblAgentInstruction_Alls() As System.Data.Linq.Table(Of tblAgentInstruction_All)
		Get
			Return Me.GetTable(Of tblAgentInstruction_All)
		End Get
	End Property
	
	''' <summary>
	''' Same database table as above, but seen through the three-column type, so rows come back
	''' without the other IDs, the dates or iConcurrencyID.
	''' </summary>
	Public ReadOnly Property tblAgentInstruction_Instructions() As System.Data.Linq.Table(Of tblAgentInstruction_Instructions)
		Get
			Return Me.GetTable(Of tblAgentInstruction_Instructions)
		End Get
	End Property
End Class

<Table(Name:="dbo.tblAgentInstructions")>  _
Public Class tblAgentInstruction_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' One instance is reused for every PropertyChanging raise on any tblAgentInstruction_All
	''' object; its empty name means listeners learn that an object changes but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _sAgentInstructionsID As String

	Private _lOCID As Integer

	Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer

	Private _sAssignmentID As String

	Private _szAgentInstructions As String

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
	''' As the primary key, this value is how the context recognises the same row across queries.
	''' NOT NULL and CanBeNull:=false mean a row cannot be stored while it is Nothing.
	''' </summary>
	<Column(Storage:="_sAgentInstructionsID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
	Public Property sAgentInstructionsID() As String
		Get
			Return Me._sAgentInstructionsID
		End Get
		Set
			' String.Equals is ordinal and case-sensitive: "a" to "A" raises both events, while
			' Nothing to Nothing raises none.
			If (String.Equals(Me._sAgentInstructionsID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAgentInstructionsID = value
				Me.SendPropertyChanged("sAgentInstructionsID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Assigning the value already held, e.g. 0 on a new object, raises nothing and leaves
			' the entity unmarked.
			If ((Me._lOCID = value) = false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property

	<Column(Storage:="_lORID", DbType:="Int")>
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats two empty values as equal: Nothing to Nothing raises no
			' events, while Nothing to 5 or 5 to Nothing raises both.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value) = false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property

	''' <summary>
	''' Declared NOT NULL, so inserting or updating a row while this is Nothing clashes with the
	''' column.
	''' </summary>
	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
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
	''' The setter accepts text of any length; the 4096-character limit exists only in the column
	''' declaration.
	''' </summary>
	<Column(Storage:="_szAgentInstructions", DbType:="VarChar(4096)")>
	Public Property szAgentInstructions() As String
		Get
			Return Me._szAgentInstructions
		End Get
		Set
			If (String.Equals(Me._szAgentInstructions, value) = false) Then
				Me.SendPropertyChanging
				Me._szAgentInstructions = value
				Me.SendPropertyChanged("szAgentInstructions")
			End If
		End Set
	End Property

	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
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

	<Column(Storage:="_szInsertID", DbType:="VarChar(30)")>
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

	<Column(Storage:="_dtInsertDate", DbType:="DateTime")>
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

	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>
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

	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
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
	''' Mapped as a plain SmallInt, not as a version column, so the context neither generates nor
	''' increments it; code that changes rows has to set it.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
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
	''' Raises only when a handler is attached; PropertyChangingEvent is the hidden delegate VB
	''' keeps for the event. It runs before the field write so a tracking context can copy the
	''' original values first.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) = true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Runs after the write and carries the property's name, so listeners can refresh just that
	''' property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing) = true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

End Class

''' <summary>
''' Maps the same table with no audit, date or concurrency columns, so an update through this type
''' writes only sAssignmentID or szAgentInstructions and leaves the other columns untouched.
''' </summary>
<Table(Name:="dbo.tblAgentInstructions")>
Public Class tblAgentInstruction_Instructions
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _sAgentInstructionsID As String

	Private _sAssignmentID As String

	Private _szAgentInstructions As String

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' Same key as in tblAgentInstruction_All, so both types address the same row by this value.
	''' </summary>
	<Column(Storage:="_sAgentInstructionsID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
	Public Property sAgentInstructionsID() As String
		Get
			Return Me._sAgentInstructionsID
		End Get
		Set
			If (String.Equals(Me._sAgentInstructionsID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAgentInstructionsID = value
				Me.SendPropertyChanged("sAgentInstructionsID")
			End If
		End Set
	End Property

	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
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

	<Column(Storage:="_szAgentInstructions", DbType:="VarChar(4096)")>
	Public Property szAgentInstructions() As String
		Get
			Return Me._szAgentInstructions
		End Get
		Set
			If (String.Equals(Me._szAgentInstructions, value) = false) Then
				Me.SendPropertyChanging
				Me._szAgentInstructions = value
				Me.SendPropertyChanged("szAgentInstructions")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Same guard as the other entity types: nothing is raised when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) = true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing) = true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

End Class
