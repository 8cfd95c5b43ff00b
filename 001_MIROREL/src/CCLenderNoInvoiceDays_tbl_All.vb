' Maps rows of the dbo.tblCCLenderNoInvoiceDays table to tblCCLenderNoInvoiceDay_All objects
' through LINQ to SQL attributes. It also supplies a DataContext whose table property is where
' queries and submits for those rows start. Each property setter compares the new value with its
' field. Only on a real change does it raise PropertyChanging, write the field, then raise
' PropertyChanged, which lets an attached DataContext record original values and mark the row for
' update. Edits stay in the tracked objects until the context's SubmitChanges sends them to the
' database.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.Table(Name:="dbo.tblCCLenderNoInvoiceDays")>  _
Public Class tblCCLenderNoInvoiceDay_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging raise
	''' across all rows. Handlers therefore learn that some property of the sender is about to
	''' change, but not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

	Private _lCCLenderNoInvoiceDaysID As Integer

	Private _lClientID As Integer

	Private _lClientRegionID As System.Nullable(Of Integer)

	Private _lClientLocationID As Integer

	Private _lNoInvoiceDays As System.Nullable(Of Integer)

	Private _szInsertID As String

	Private _dtInsertDate As System.Nullable(Of Date)

	Private _szLastUpdateID As String

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	Private _dtLastSyncDate As System.Nullable(Of Date)

	Private _iConcurrencyID As System.Nullable(Of Short)

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' The database assigns this identity value. Because IsDbGenerated is set, LINQ to SQL leaves
	''' the column out of the INSERT, and AutoSync.OnInsert copies the generated key back into the
	''' field after SubmitChanges. A new object reads 0 here until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCCLenderNoInvoiceDaysID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCCLenderNoInvoiceDaysID() As Integer
		Get
			Return Me._lCCLenderNoInvoiceDaysID
		End Get
		Set
			' Notifications fire only when the value really differs, so assigning the current
			' value again raises nothing and the row is not marked changed. PropertyChanging must
			' come before the field write so a tracker can still read the old value, and
			' PropertyChanged after it so listeners see the new one.
			If ((Me._lCCLenderNoInvoiceDaysID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCCLenderNoInvoiceDaysID = value
				Me.SendPropertyChanged("lCCLenderNoInvoiceDaysID")
			End If
		End Set
	End Property

	''' <summary>
	''' Columns in this class set no UpdateCheck, so they take the default of Always. On update
	''' their original values go into the WHERE clause, and a row changed elsewhere since it was
	''' read makes SubmitChanges throw a ChangeConflictException.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientID", DbType:="Int NOT NULL")>  _
	Public Property lClientID() As Integer
		Get
			Return Me._lClientID
		End Get
		Set
			If ((Me._lClientID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lClientID = value
				Me.SendPropertyChanged("lClientID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientRegionID", DbType:="Int")>  _
	Public Property lClientRegionID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientRegionID
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value against a set
			' one as different. Nothing to Nothing raises no event, while Nothing to 5, or 5 to
			' Nothing, does.
			If (Me._lClientRegionID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClientRegionID = value
				Me.SendPropertyChanged("lClientRegionID")
			End If
		End Set
	End Property

	''' <summary>
	''' A NOT NULL column backed by a plain Integer, so an object whose location is never set is
	''' inserted with 0, the Integer default.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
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

	''' <summary>
	''' Nullable, so the column can hold NULL, and 0 and Nothing count as different values in the
	''' setter's Equals test.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lNoInvoiceDays", DbType:="Int")>  _
	Public Property lNoInvoiceDays() As System.Nullable(Of Integer)
		Get
			Return Me._lNoInvoiceDays
		End Get
		Set
			If (Me._lNoInvoiceDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lNoInvoiceDays = value
				Me.SendPropertyChanged("lNoInvoiceDays")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			' The shared String.Equals is null-safe and case-sensitive: changing "Abc" to "ABC"
			' counts as a change, while Nothing to Nothing does not.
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
	''' The name aside, this column has no IsVersion or IsDbGenerated setting, so it changes only
	''' when a caller assigns it.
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

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Overridable so a derived class can intercept or extend notification. When no handler is
	''' attached, nothing is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If

	End Sub

	''' <summary>
	''' A new args object is built per call so each notification carries the name of the property
	''' just written.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If

	End Sub
End Class

<System.Data.Linq.Mapping.Database(Name:="BrivaNo_Test")>  _
Public Class CCLenderNoInvoiceDays_DCDataContext
	Inherits System.Data.Linq.DataContext

	''' <summary>
	''' Shared, so the attribute mapping is built once and reused by every context created through a
	''' constructor that takes no mapping source.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

	Public Sub New()
		' The default connection comes from the BrivaNo_TestConnectionString3 setting.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
	End Sub

	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' The mappingSource parameter hides the shared field, so the caller's mapping is used instead
	''' of the attribute-based one.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Returns this context's Table for the entity. Queries written against it become SQL that runs
	''' on enumeration, and inserts or deletes queued on it are applied by SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblCCLenderNoInvoiceDay_Alls() As System.Data.Linq.Table(Of tblCCLenderNoInvoiceDay_All)
		Get
			Return Me.GetTable(Of tblCCLenderNoInvoiceDay_All)
		End Get
	End Property
End Class
