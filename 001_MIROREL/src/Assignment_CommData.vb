' Maps a LINQ to SQL data context onto the database named in its DatabaseAttribute, and binds one
' entity class to the dbo.tblAssignment table. The context hands out Table(Of T) views through
' GetTable, and callers query or insert rows through them. The entity raises PropertyChanging
' before each real column change and PropertyChanged after it. LINQ to SQL's change tracker
' listens to these events, so the inherited SubmitChanges knows which rows and columns to write.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Assignment_DCDataContext
	Inherits Global.System.Data.Linq.DataContext

	''' <summary>
	''' Built once from the mapping attributes and shared by every context created without an
	''' explicit mapping source, so the attribute metadata is not read again for each new context.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()

	Public Sub New()
		' The connection string comes from application settings, so pointing the default
		' constructor at another database means changing the setting, not this code.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub

	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' These overloads let a caller pass another MappingSource, such as an XML mapping; the
	''' parameter hides the shared field, so the attribute mapping is not used here.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Queries built on the returned table are not sent to the database until they are enumerated.
	''' </summary>
	Public ReadOnly Property tblAssignment_CompanyDatas() As Global.System.Data.Linq.Table(Of tblAssignment_CompanyData)
		Get
			Return Me.GetTable(Of tblAssignment_CompanyData)()
		End Get
	End Property

	Public ReadOnly Property tblAssignment_Infos() As Global.System.Data.Linq.Table(Of tblAssignment_Info)
		Get
			Return Me.GetTable(Of tblAssignment_Info)()
		End Get
	End Property

	Public ReadOnly Property tblAssignment_SpecialInstructions() As Global.System.Data.Linq.Table(Of tblAssignment_SpecialInstructions)
		Get
			Return Me.GetTable(Of tblAssignment_SpecialInstructions)()
		End Get
	End Property

	Public ReadOnly Property tblAssignment_StatusUpdates() As Global.System.Data.Linq.Table(Of tblAssignment_StatusUpdate)
		Get
			Return Me.GetTable(Of tblAssignment_StatusUpdate)()
		End Get
	End Property

	Public ReadOnly Property tblAssignment_Alls() As Global.System.Data.Linq.Table(Of tblAssignment_All)
		Get
			Return Me.GetTable(Of tblAssignment_All)()
		End Get
	End Property

	Public ReadOnly Property tblAssignment_Status() As Global.System.Data.Linq.Table(Of tblAssignment_Status)
		Get
			Return Me.GetTable(Of tblAssignment_Status)()
		End Get
	End Property
End Class

''' <summary>
''' Only the columns declared below are mapped, so any other columns of dbo.tblAssignment are
''' neither loaded nor written through this class.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignment")>  _
Public Class tblAssignment_CompanyData
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' The same arguments object, with an empty property name, goes to every PropertyChanging
	''' event, so a handler cannot tell from it which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _sAssignmentID As String

	Private _lOCID As Integer

	Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer

	Private _lAssignmentIdentity As Integer

	Private _lClientCompanyID As Integer

	Private _lClientLocationID As Integer

	Private _lIRepoClientCompanyID As System.Nullable(Of Integer)

	Private _lIRepoClientLocationID As System.Nullable(Of Integer)

	Private _lAssignmentStatusID As Integer

	Private _lAssignmentTypeID As Integer

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' This is the only column without UpdateCheck.Never; because it is the primary key, updates
	''' and deletes identify the row by this value alone.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, and assigning an equal
			' value raises no events, so a no-op assignment does not mark the entity as changed.
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property

	''' <summary>
	''' UpdateCheck.Never leaves this column out of the WHERE clause on update, so a concurrent
	''' change to it by another writer goes undetected and the last write wins.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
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

	''' <summary>
	''' For Nullable, Equals compares both HasValue and the value. Nothing equals Nothing, so no
	''' event fires, while going from Nothing to 5 raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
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
	''' The database fills this identity column on insert. Values set beforehand are not sent, and
	''' AutoSync.Always reads the stored value back into the field after inserts and updates.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
	Public Property lAssignmentIdentity() As Integer
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			' The setter is also used when loading rows from the database; a caller who writes it
			' still raises the change events like any other column.
			If ((Me._lAssignmentIdentity = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentIdentity = value
				Me.SendPropertyChanged("lAssignmentIdentity")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
	Public Property lClientCompanyID() As Integer
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If ((Me._lClientCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lClientCompanyID = value
				Me.SendPropertyChanged("lClientCompanyID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
	Public Property lClientLocationID() As Integer
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If ((Me._lClientLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lClientLocationID = value
				Me.SendPropertyChanged("lClientLocationID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientCompanyID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
	Public Property lIRepoClientCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lIRepoClientCompanyID
		End Get
		Set
			' Same Nullable comparison as lORID: a repeated Nothing or an identical number skips
			' both events.
			If (Me._lIRepoClientCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIRepoClientCompanyID = value
				Me.SendPropertyChanged("lIRepoClientCompanyID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientLocationID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
	Public Property lIRepoClientLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lIRepoClientLocationID
		End Get
		Set
			If (Me._lIRepoClientLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIRepoClientLocationID = value
				Me.SendPropertyChanged("lIRepoClientLocationID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
	Public Property lAssignmentStatusID() As Integer
		Get
			Return Me._lAssignmentStatusID
		End Get
		Set
			If ((Me._lAssignmentStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentStatusID = value
				Me.SendPropertyChanged("lAssignmentStatusID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
	Public Property lAssignmentTypeID() As Integer
		Get
			Return Me._lAssignmentTypeID
		End Get
		Set
			' The integer comparison returns True on equal values, so only a different value
			' reaches the event calls.
			If ((Me._lAssignmentTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentTypeID = value
				Me.SendPropertyChanged("lAssignmentTypeID")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Called before the field is overwritten, so a listening context can capture the entity's
	''' original values before they are lost.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is Visual Basic's hidden delegate field for the event; it is
		' Nothing while no handler is attached, for example before the entity joins a context.
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If

	End Sub

	''' <summary>
	''' Called after the field is written, with the property's name, so bindings and the tracker
	''' learn which column now holds a new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If

	End Sub
End Class
