' Maps the dbo.tblValidAddressSource table for LINQ to SQL through one data context and two entity
' classes. The context gets its connection from configuration or from the caller, and exposes one
' Table property per entity class. Queries on those tables run SQL and return objects whose fields
' are filled through the Storage names in the column attributes. One class carries all nine
' columns and the other only three, and both are keyed on lValidAddressSourceID. Each setter
' raises PropertyChanging before a real change and PropertyChanged after it, and the context
' relies on that to find edits to submit.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Partial Public Class ValidAddressSource_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Held in a Shared field so every context instance reuses one attribute-based mapping instead
	''' of building its own; only the two overloads with a mappingSource parameter use a different
	''' one.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
    Public Sub New()
        ' If the configuration has no entry by this name, ConnectionStrings returns Nothing and
        ' reading ConnectionString throws NullReferenceException before the base constructor is
        ' reached.
        MyBase.New(Global.System.Configuration.ConfigurationManager.ConnectionStrings("BrivaNoConnectionString").ConnectionString, mappingSource)
        ' Runs last in each constructor so a partial implementation declared elsewhere can act on
        ' a fully built context; with no implementation, VB omits the call.
        OnCreated
    End Sub
	
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
	
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
	
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
	
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
	
    Partial Private Sub OnCreated()
    End Sub
	
	''' <summary>
	''' GetTable returns the context's Table for this entity type; objects read through it have all
	''' nine columns filled.
	''' </summary>
	Public ReadOnly Property tblValidAddressSource_Alls() As System.Data.Linq.Table(Of tblValidAddressSource_All)
		Get
			Return Me.GetTable(Of tblValidAddressSource_All)
		End Get
	End Property
	
	''' <summary>
	''' Queries here read only three columns of the same table. Objects from this table and from
	''' tblValidAddressSource_Alls are distinct instances even for the same key, so an edit to one
	''' is not seen by the other.
	''' </summary>
	Public ReadOnly Property tblValidAddressSource_ListBoxes() As System.Data.Linq.Table(Of tblValidAddressSource_ListBox)
		Get
			Return Me.GetTable(Of tblValidAddressSource_ListBox)
		End Get
	End Property
End Class


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAddressSource")>  _
Public Class tblValidAddressSource_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument with an empty property name is reused for every PropertyChanging event,
	''' so handlers learn that the object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lValidAddressSourceID As Integer
	
	Private _szAddressSourceName As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _dtInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' This is an ordinary nullable column. No member is marked IsVersion, so LINQ to SQL's default
	''' update check compares the original value of every mapped column, this one included, when
	''' changes are submitted.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The key is not flagged IsDbGenerated, so the caller must assign it before inserting; a new
	''' object starts at 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lValidAddressSourceID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lValidAddressSourceID() As Integer
		Get
			Return Me._lValidAddressSourceID
		End Get
		Set
			' Assigning the value already held does nothing, so no event fires and the object is
			' not marked modified.
			If ((Me._lValidAddressSourceID = value)  _
						= false) Then
				' This is raised before the field is overwritten, so a listening change tracker
				' can still record the original value.
				Me.SendPropertyChanging
				Me._lValidAddressSourceID = value
				Me.SendPropertyChanged("lValidAddressSourceID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter checks neither length nor Nothing; VarChar(50) NOT NULL is enforced only by the
	''' database when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressSourceName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szAddressSourceName() As String
		Get
			Return Me._szAddressSourceName
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' "Post" to "post" counts as a change and Nothing to Nothing does not.
			If (String.Equals(Me._szAddressSourceName, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddressSourceName = value
				Me.SendPropertyChanged("szAddressSourceName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value as different
			' from any date, so replacing a date with Nothing raises both events.
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertID", DbType:="VarChar(50)")>  _
	Public Property dtInsertID() As String
		Get
			Return Me._dtInsertID
		End Get
		Set
			If (String.Equals(Me._dtInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertID = value
				Me.SendPropertyChanged("dtInsertID")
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
	''' Each setter calls this just before assigning. It raises only when a handler is attached, and
	''' it is Overridable so a subclass can add work around the notification.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike PropertyChanging, this builds a new argument that carries the property name, and only
	''' when a handler is listening.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' A narrower mapping of the same table with only key, name and sequence. Reading through it
''' fetches fewer columns, and an insert through it leaves the other columns to the database's
''' defaults or NULL.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAddressSource")>  _
Public Class tblValidAddressSource_ListBox
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lValidAddressSourceID As Integer

    Private _szAddressSourceName As String

    Private _iSequence As Short

    Public Sub New()
        MyBase.New
    End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lValidAddressSourceID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lValidAddressSourceID() As Integer
		Get
			Return Me._lValidAddressSourceID
		End Get
		Set
			If ((Me._lValidAddressSourceID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lValidAddressSourceID = value
				Me.SendPropertyChanged("lValidAddressSourceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressSourceName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szAddressSourceName() As String
		Get
			Return Me._szAddressSourceName
		End Get
		Set
			If (String.Equals(Me._szAddressSourceName, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddressSourceName = value
				Me.SendPropertyChanged("szAddressSourceName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
