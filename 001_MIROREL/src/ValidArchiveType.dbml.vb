' Maps dbo.tblValidArchiveType for LINQ to SQL: a data context opens the connection and exposes
' one Table property, and one entity class carries all nine columns keyed on lArchiveTypeID.
' Queries on that table return entity objects filled through the Storage fields. Each setter
' ignores an equal value and otherwise raises PropertyChanging, assigns, then raises
' PropertyChanged, and the context depends on that order to detect edits.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class ValidArchiveType_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared so one attribute-based mapping serves every instance of this context.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
    Public Sub New()
        ' Takes the connection string from the project's settings class; every other overload
        ' leaves the connection to the caller.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
        ' OnCreated runs after base setup in each overload; VB drops the call if no partial
        ' implementation exists.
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
	
    ''' <summary>
    ''' A mappingSource passed here replaces the shared attribute mapping for this instance only.
    ''' </summary>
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
	
	Public ReadOnly Property tblValidArchiveType_Alls() As System.Data.Linq.Table(Of tblValidArchiveType_All)
		Get
			' Returns the context's Table for the entity; enumerating a query on it runs SQL
			' against dbo.tblValidArchiveType.
			Return Me.GetTable(Of tblValidArchiveType_All)
		End Get
	End Property
End Class


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidArchiveType")>  _
Public Class tblValidArchiveType_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One empty-name argument is reused for every PropertyChanging raise, so listeners cannot tell
	''' which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lArchiveTypeID As Integer
	
	Private _szArchiveTypeName As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' No member is marked IsVersion, so this column gets no special role and takes part in the
	''' default update check like every other mapped column.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The key is not database-generated, so it must be set before insert; a new object holds 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lArchiveTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lArchiveTypeID() As Integer
		Get
			Return Me._lArchiveTypeID
		End Get
		Set
			' An equal value leaves the object unchanged, so no events fire and nothing is marked
			' dirty.
			If ((Me._lArchiveTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lArchiveTypeID = value
				Me.SendPropertyChanged("lArchiveTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szArchiveTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szArchiveTypeName() As String
		Get
			Return Me._szArchiveTypeName
		End Get
		Set
			' The shared String.Equals tolerates Nothing and is case-sensitive, so changing only
			' the letter case still raises both events.
			If (String.Equals(Me._szArchiveTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szArchiveTypeName = value
				Me.SendPropertyChanged("szArchiveTypeName")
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
			' Nothing equals Nothing, but Nothing differs from any date, so clearing a set date
			' counts as a change.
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
	''' This must be raised before assignment so a tracker can copy the original values; it is
	''' skipped when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new argument carrying the property name is allocated only when a handler is listening.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
