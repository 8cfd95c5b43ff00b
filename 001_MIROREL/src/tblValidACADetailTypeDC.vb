' Gives LINQ to SQL access to one detail-type table through two entity shapes, both bound to the
' same table. The full shape maps every column, and the narrow one maps only the key and name. The
' data context exposes each shape as its own table, so queries can pull just the columns they
' need. In both entity classes, setters skip equal values and otherwise raise PropertyChanging,
' store the value and raise PropertyChanged, which lets change tracking capture original values
' before an edit.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidACADetailType_DCDataContext
    Inherits System.Data.Linq.DataContext

	''' <summary>
	''' Shared across contexts built without an explicit mapping source, so the attribute model is
	''' read once.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource

	Public Sub New()
		' The connection string comes from application settings whenever a context is created this
		' way.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
	End Sub

	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Here the parameter shadows the shared field, so the caller's mapping source is the one used.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public ReadOnly Property tblValidACADetailType_Alls() As System.Data.Linq.Table(Of tblValidACADetailType_All)
		Get
			Return Me.GetTable(Of tblValidACADetailType_All)
		End Get
	End Property

	''' <summary>
	''' Queries through this table select only the two mapped columns. A row fetched through both
	''' tables becomes two separate objects, so an edit made through one is not seen in the other.
	''' </summary>
	Public ReadOnly Property tblValidACADetailType_Lists() As System.Data.Linq.Table(Of tblValidACADetailType_List)
		Get
			Return Me.GetTable(Of tblValidACADetailType_List)
		End Get
	End Property
End Class

''' <summary>
''' Full shape of a detail-type row; the only class here that can write the sequence, audit and
''' concurrency columns.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidACADetailType")>  _
Public Class tblValidACADetailType_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' Shared, and reused for every PropertyChanging event because no property name is passed.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _lACATypeDetailID As Integer

	Private _szTypeName As String

	Private _dtLastSyncDate As System.Nullable(Of Date)

	Private _szInsertID As String

	Private _dtInsertDate As System.Nullable(Of Date)

	Private _szLastUpdateID As String

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	Private _iSequence As Short

	Private _iConcurrencyID As System.Nullable(Of Short)

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' Key the context uses to tell rows apart. The database fills it on insert, and
	''' AutoSync.OnInsert copies it back after SubmitChanges, so a new object reads 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACATypeDetailID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lACATypeDetailID() As Integer
		Get
			Return Me._lACATypeDetailID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lACATypeDetailID = value) _
						= false) Then
				Me.SendPropertyChanging
				Me._lACATypeDetailID = value
				Me.SendPropertyChanged("lACATypeDetailID")
			End If
		End Set
	End Property

	''' <summary>
	''' The 50-character limit is not checked in this class, so an overlong name is left to the
	''' database when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szTypeName() As String
		Get
			Return Me._szTypeName
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szTypeName = value
				Me.SendPropertyChanged("szTypeName")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property

	''' <summary>
	''' Nullable column: Nothing is stored as NULL, and String.Equals treats Nothing and an empty
	''' string as different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property

	''' <summary>
	''' Nullable, so a new object starts with no date rather than Date's default value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			' Equals on Nullable compares HasValue first, then the dates, so Nothing to Nothing
			' raises no events.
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
		Set(ByVal value As String)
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
		Set(ByVal value As System.Nullable(Of Date))
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property

	''' <summary>
	''' A Short that is NOT NULL in the database, so a new object saves 0 unless set; the allowed
	''' range is -32768 to 32767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set(ByVal value As Short)
			If ((Me._iSequence = value) _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property

	''' <summary>
	''' No IsVersion or UpdateCheck is given, so this column takes part in update conflict checks
	''' like the other columns rather than alone.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set(ByVal value As System.Nullable(Of Short))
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
	''' Raised before the field changes; overridable so a derived class can act on the pending edit.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Raised after the field changes, naming the property that now holds a new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Narrow shape of the same table holding only key and name. It is tracked as a type of its own,
''' apart from the full shape.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidACADetailType")>  _
Public Class tblValidACADetailType_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _lACATypeDetailID As Integer

	Private _szTypeName As String

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' Same identity mapping as the full shape, so both agree on which row an object stands for.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACATypeDetailID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lACATypeDetailID() As Integer
		Get
			Return Me._lACATypeDetailID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lACATypeDetailID = value) _
						= false) Then
				Me.SendPropertyChanging
				Me._lACATypeDetailID = value
				Me.SendPropertyChanged("lACATypeDetailID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szTypeName() As String
		Get
			Return Me._szTypeName
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szTypeName = value
				Me.SendPropertyChanged("szTypeName")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Same pattern as the full shape: a shared empty-name argument before the write, and the
	''' property name after it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
