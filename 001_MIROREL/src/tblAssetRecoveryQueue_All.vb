' Maps each row of dbo.tblAssetRecoveryQueue to an object whose properties hold the column values.
' The column attributes give LINQ to SQL each column's SQL type, nullability and key. Every setter
' follows one pattern: compare with the stored field, and only on a difference raise
' PropertyChanging, store the value, then raise PropertyChanged with the property name. A tracking
' DataContext listens to PropertyChanging to keep original values before the first edit, so that
' order lets edits be detected and written on SubmitChanges.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetRecoveryQueue")>  _
Partial Public Class tblAssetRecoveryQueue_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One instance is reused for every PropertyChanging raise, so its empty property name tells
	''' handlers nothing about which member is changing; only PropertyChanged carries the name.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' The database fills this field: AutoSync.OnInsert reads the generated identity back into it
	''' after the insert is submitted, so a new object holds 0 until then.
	''' </summary>
	Private _lAssetRecoveryQueueID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As Global.System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _bytCompleted As Global.System.Nullable(Of Byte)
	
	Private _dtLastSyncDate As Global.System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
	
	Private _iConcurrencyID As Global.System.Nullable(Of Short)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
    End Sub
	Partial Private Sub OnValidate(action As Global.System.Data.Linq.ChangeAction)
    End Sub
	Partial Private Sub OnCreated()
    End Sub
	#End Region
	
	''' <summary>
	''' OnCreated runs after the fields hold their defaults; without an implementing Partial Sub the
	''' call compiles to nothing.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssetRecoveryQueueID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lAssetRecoveryQueueID() As Integer
		Get
			Return Me._lAssetRecoveryQueueID
		End Get
		Set
			' Writing the value already held raises no events, so the entity is not marked
			' modified; setting 5 when the field holds 5 leaves everything untouched.
			If ((Me._lAssetRecoveryQueueID = value)  _
						= false) Then
				' This is raised before the assignment so a tracking DataContext can snapshot the
				' original values while they are still in place.
				Me.SendPropertyChanging
				Me._lAssetRecoveryQueueID = value
				Me.SendPropertyChanged("lAssetRecoveryQueueID")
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
	
	''' <summary>
	''' The column allows NULL, so Nothing means no value, unlike lOCID and lOLID, which always hold
	''' an integer.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal and Nothing as different from any
			' number, so clearing an already empty value raises no events.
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
	''' CanBeNull:=false records the NOT NULL rule, but the setter accepts Nothing anyway; a null or
	''' over-36-character string fails only when the row is written.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="VarChar(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, so changing "abc" to "ABC" counts as a
			' change and raises both events.
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytCompleted", DbType:="TinyInt")>  _
	Public Property bytCompleted() As Global.System.Nullable(Of Byte)
		Get
			Return Me._bytCompleted
		End Get
		Set
			If (Me._bytCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytCompleted = value
				Me.SendPropertyChanged("bytCompleted")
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
	
	''' <summary>
	''' No column in this class is marked IsVersion or sets UpdateCheck, so by LINQ to SQL defaults
	''' the original value of every column, this one included, goes into the concurrency check of an
	''' update.
	''' </summary>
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
	
	''' <summary>
	''' This raises only when a handler is attached, and it passes the shared empty arguments.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' It builds fresh arguments on each call so handlers receive the name of the property that
	''' changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
