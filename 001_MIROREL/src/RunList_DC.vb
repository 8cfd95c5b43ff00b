' Maps rows of dbo.tblRunList onto tblRunList_All objects through LINQ to SQL attributes.
' RunList_DCDataContext supplies the connection and the queryable table. Queries written against
' tblRunList_Alls are translated to SQL from the Column attributes on the entity's properties, and
' the results come back as tracked entity instances. Each setter raises PropertyChanging before it
' writes its field and PropertyChanged after. A tracking context uses these events to record
' original values when an entity is first modified, then sends an UPDATE on SubmitChanges.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class RunList_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by every instance of this context, so the attribute-based model is built once per
	''' class and reused. The overloads that take a mappingSource parameter shadow this field and
	''' use the caller's source instead.
	''' </summary>
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		' This reads the same BrivaNoConnectionString setting as the other contexts.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Here the parameter named mappingSource hides the Shared field, so a mapping supplied by the
	''' caller, such as an XmlMappingSource, replaces the attributes on the entity classes.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable returns this context's table for the entity type. Nothing is read until a query on
	''' it is enumerated, and rows added with InsertOnSubmit are written only on SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblRunList_Alls() As Global.System.Data.Linq.Table(Of tblRunList_All)
		Get
			Return Me.GetTable(Of tblRunList_All)
		End Get
	End Property
End Class

''' <summary>
''' The class maps to dbo.tblRunList despite its _All suffix; the table name given here, not the
''' class name, is what appears in generated SQL.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblRunList")>  _
Public Class tblRunList_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One empty-name instance is reused for every PropertyChanging event, so no allocation happens
	''' per set; listeners learn only that some member is about to change, not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _sRunListID As String
	
	Private _lOCID As Integer
	
	Private _lORID As Global.System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lUsersID As Integer
	
	Private _sDebtorAddressID As String
	
	''' <summary>
	''' On a new object this holds Date.MinValue, which lies before 1753, where SQL Server's
	''' datetime range begins. dtRunDate must therefore be assigned before an insert is submitted.
	''' </summary>
	Private _dtRunDate As Date
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As Global.System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
	
	''' <summary>
	''' Despite its name, this column has no IsVersion or UpdateCheck setting, so it is an ordinary
	''' column; the optimistic check on update compares the original values of the mapped columns
	''' instead.
	''' </summary>
	Private _iConcurrencyID As Global.System.Nullable(Of Short)
	
	Private _sCustomRunListID As String
	
	''' <summary>
	''' A new entity starts with Nothing strings, zero integers and Nothing nullables. sRunListID
	''' and sDebtorAddressID are NOT NULL, so both need values before the row is inserted.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsPrimaryKey makes this the key the context uses for its identity cache and for the WHERE
	''' clause of UPDATE and DELETE. Because Char(36) is fixed width, a shorter value comes back
	''' padded with trailing spaces.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sRunListID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sRunListID() As String
		Get
			Return Me._sRunListID
		End Get
		Set
			' Shared String.Equals compares ordinally and accepts Nothing on either side: Nothing
			' to Nothing raises no events, while "a" to "A" counts as a change.
			If (String.Equals(Me._sRunListID, value) = false) Then
				' Raised before the field is written so the tracking context can copy the original
				' values; raised after the write, it would record the new value as the original,
				' and the change would not be sent.
				Me.SendPropertyChanging
				Me._sRunListID = value
				Me.SendPropertyChanged("sRunListID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Value types compare with =, so reassigning the same number, for example 5 over 5,
			' leaves the entity unmodified and generates no UPDATE for it.
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus 0 as
			' different, so clearing a 0 to Nothing is reported as a change.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorAddressID() As String
		Get
			Return Me._sDebtorAddressID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressID, value) = false) Then
				Me.SendPropertyChanging
				Me._sDebtorAddressID = value
				Me.SendPropertyChanged("sDebtorAddressID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRunDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtRunDate() As Date
		Get
			Return Me._dtRunDate
		End Get
		Set
			If ((Me._dtRunDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtRunDate = value
				Me.SendPropertyChanged("dtRunDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			' SmallInt maps to Short, whose range is -32768 to 32767; an Integer such as 40000
			' fails in its conversion to Short before this comparison is reached.
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCustomRunListID", DbType:="Char(36)")>  _
	Public Property sCustomRunListID() As String
		Get
			Return Me._sCustomRunListID
		End Get
		Set
			If (String.Equals(Me._sCustomRunListID, value) = false) Then
				Me.SendPropertyChanging
				Me._sCustomRunListID = value
				Me.SendPropertyChanged("sCustomRunListID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises the event only when a handler is attached. A tracking DataContext attaches one to
	''' each entity it tracks, so a new object with no subscriber raises nothing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike SendPropertyChanging, this builds fresh arguments that carry the property name, so a
	''' binding can refresh just that member.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
