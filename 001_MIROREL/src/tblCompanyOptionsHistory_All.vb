' Maps rows of dbo.tblCompanyOptionsHistory to objects for LINQ to SQL, one field and one
' attributed property per column. Setters raise PropertyChanging, store the value, then raise
' PropertyChanged, and they do so only when the value really changes, so the DataContext can
' snapshot originals before edits. Unlike a table with a caller-set key, this table's key is
' produced by the server on insert and copied back afterwards.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The class name and the table name differ; only Name here decides which table queries and inserts
''' use.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompanyOptionsHistory")>  _
Public Class tblCompanyOptionsHistory_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _lCompanyOptionsHistoryID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lCompanyOptionsGroupID As Integer
	
	Private _szDescription As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	''' <summary>
	''' The key is an IDENTITY column. The server assigns it, LINQ to SQL leaves it out of the
	''' INSERT, and AutoSync.OnInsert copies the new number into the field after SubmitChanges.
	''' Before that it reads 0, and a value set by hand on a new row does not choose the stored key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyOptionsHistoryID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCompanyOptionsHistoryID() As Integer
		Get
			Return Me._lCompanyOptionsHistoryID
		End Get
		Set
			If ((Me._lCompanyOptionsHistoryID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyOptionsHistoryID = value
				Me.SendPropertyChanged("lCompanyOptionsHistoryID")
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
	''' lORID is the one nullable ID, so a history row may carry Nothing here. lOCID and lOLID are
	''' required and read 0 when unset.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nothing over Nothing raises no events, while Nothing to 0 counts as a change.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyOptionsGroupID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyOptionsGroupID() As Integer
		Get
			Return Me._lCompanyOptionsGroupID
		End Get
		Set
			If ((Me._lCompanyOptionsGroupID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyOptionsGroupID = value
				Me.SendPropertyChanged("lCompanyOptionsGroupID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The description is nullable and holds up to 1024 characters on the server; the setter checks
	''' neither length nor content.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDescription", DbType:="VarChar(1024)")>  _
	Public Property szDescription() As String
		Get
			Return Me._szDescription
		End Get
		Set
			If (String.Equals(Me._szDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szDescription = value
				Me.SendPropertyChanged("szDescription")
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
	''' This column is not marked IsVersion, so it is an ordinary value that nothing here maintains.
	''' Without a version column, LINQ to SQL checks all mapped columns' original values when it
	''' updates a row.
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
	''' A single shared args object with an empty name is reused for every PropertyChanging raise,
	''' so handlers learn that some property will change but not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Overridable hooks for derived classes. RaiseEvent is a no-op with no subscribers, so
	''' untracked objects pay only for the comparison in each setter.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' The name passed in must match the property exactly, or listeners that filter by name will
	''' miss the change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class
