' Maps rows of dbo.tblAgreementLog for LINQ to SQL, with one property per mapped column and change
' notification that the DataContext uses for tracking. Each setter follows the same order: compare
' the old and new values, raise PropertyChanging, write the backing field, then raise
' PropertyChanged with the property name. When rows are loaded, LINQ to SQL fills the private
' fields named in each Storage argument directly, so loading raises no events and only later
' assignments through the setters do. A value equal to the current one raises nothing, so the
' entity is not marked as changed.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.SqlClient



''' <summary>
''' The Table attribute binds the class to dbo.tblAgreementLog; tblAgreementLog_List maps the same
''' table with fewer columns, so a column change in the table touches both classes.
''' </summary>
<Table(Name:="dbo.tblAgreementLog")>  _
Public Class tblAgreementLog_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared and reused by every instance because PropertyChanging here never names a property;
	''' the empty name tells listeners only that some property is about to change, which is enough
	''' for LINQ to SQL to record the original values first.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	Private _szAgreementLogID As String
	
	Private _lOCID As Integer
	
	Private _lORID As Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lAgreementID As Integer
	
	Private _lUsersID As Integer
	
	Private _szFullName As String
	
	Private _dtAgreementDate As Date
	
	Private _dtLastSyncDate As Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Nullable(Of Date)
	
	Private _iConcurrencyID As Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key, a fixed-width 36-character string; LINQ to SQL uses it to identify the row in
	''' its identity cache and in the WHERE clause of updates and deletes. The shared String.Equals
	''' form works when either side is Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAgreementLogID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property szAgreementLogID() As String
		Get
			Return Me._szAgreementLogID
		End Get
		Set
			If (String.Equals(Me._szAgreementLogID, value) = false) Then
				Me.SendPropertyChanging
				Me._szAgreementLogID = value
				Me.SendPropertyChanged("szAgreementLogID")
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
	''' Nullable column: Nullable.Equals treats two Nothing values as equal and Nothing against a
	''' value as different, so changing from Nothing to 12 raises both events, while Nothing to
	''' Nothing raises none.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementID", DbType:="Int NOT NULL")>  _
	Public Property lAgreementID() As Integer
		Get
			Return Me._lAgreementID
		End Get
		Set
			If ((Me._lAgreementID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAgreementID = value
				Me.SendPropertyChanged("lAgreementID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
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
	
	''' <summary>
	''' CanBeNull:=false mirrors NOT NULL, but the setter itself does not reject Nothing, so a null
	''' name is only met by the column rule when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(256) NOT NULL", CanBeNull:=false)>  _
	Public Property szFullName() As String
		Get
			Return Me._szFullName
		End Get
		Set
			If (String.Equals(Me._szFullName, value) = false) Then
				Me.SendPropertyChanging
				Me._szFullName = value
				Me.SendPropertyChanged("szFullName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Non-nullable Date compared with =; assigning the same instant again, such as the value just
	''' loaded, leaves the entity unchanged.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAgreementDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtAgreementDate() As Date
		Get
			Return Me._dtAgreementDate
		End Get
		Set
			If ((Me._dtAgreementDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtAgreementDate = value
				Me.SendPropertyChanged("dtAgreementDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Nullable(Of Date)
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
	Public Property dtInsertDate() As Nullable(Of Date)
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
	Public Property dtLastUpdateDate() As Nullable(Of Date)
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
	''' Stored and compared like any other column; nothing here increments it, and because no column
	''' is marked IsVersion or given an UpdateCheck, LINQ to SQL by default checks every mapped
	''' column's original value when it updates.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As Nullable(Of Short)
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
	''' Overridable so a derived class can hook notifications; every setter calls this before
	''' writing its field, and reversing that order would let tracking capture the new value as the
	''' original.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, with the property name passed as a literal string, so
	''' renaming a property needs the matching string changed too.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
