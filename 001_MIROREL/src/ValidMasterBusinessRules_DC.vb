' Defines a LINQ to SQL DataContext and two entity classes over dbo.tblValidMasterBusinessRules.
' tblValidMasterBusinessRule_ALL has every column. tblValidMasterBusinessRule_List has only the
' key, rule text, sequence and szKey. The context exposes each class as a Table(Of T) for querying
' and change tracking, and resolves column mappings from the entity attributes through one shared
' AttributeMappingSource. Entity setters change a field only when the value differs, raising
' PropertyChanging before the store and PropertyChanged after it, which lets the context record
' original values.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidMasterBusinessRules_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared so every context built by the first three constructors uses one mapping source, which
    ''' caches the model it reads from the entity attributes instead of rebuilding it per context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource()
    
    ''' <summary>
    ''' Takes the connection string from the BrivaNoConnectionString application setting.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Takes a connection string or database file name and keeps the shared attribute mapping
    ''' source.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Lets the caller supply an existing connection object, for example one already used by other
    ''' data code, while still using the shared mapping source.
    ''' </summary>
    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The mappingSource parameter shadows the shared field of the same name, so the caller's
    ''' mapping source reaches the base, not the shared attribute one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' GetTable returns this context's table for the full entity type; queries against it read all
    ''' ten columns, and objects inserted, changed or deleted through it are written when
    ''' SubmitChanges runs.
    ''' </summary>
    Public ReadOnly Property tblValidMasterBusinessRule_ALLs() As Table(Of tblValidMasterBusinessRule_ALL)
        Get
            Return Me.GetTable(Of tblValidMasterBusinessRule_ALL)
        End Get
    End Property
    
    ''' <summary>
    ''' Same table through the four-column type, so reads select only those columns; because the
    ''' types differ, one context can hold an _ALL object and a _List object for the same row, each
    ''' tracked separately.
    ''' </summary>
    Public ReadOnly Property tblValidMasterBusinessRule_Lists() As Table(Of tblValidMasterBusinessRule_List)
        Get
            Return Me.GetTable(Of tblValidMasterBusinessRule_List)
        End Get
    End Property
End Class

''' <summary>
''' Full mapping of the table, including sync, audit and concurrency columns plus szKey.
''' </summary>
<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidMasterBusinessRules")>  _
Public Class tblValidMasterBusinessRule_ALL
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared empty-name args instance is reused for every PropertyChanging notice, so handlers
    ''' cannot tell which property is changing from it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lMasterBusinessRuleID As Integer
    
    Private _szMasterBusinessRule As String
    
    Private _iSequence As Short
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Private _szKey As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Primary key used for identity and to locate the row on update; an unchanged value raises no
    ''' events.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMasterBusinessRuleID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lMasterBusinessRuleID() As Integer
        Get
            Return Me._lMasterBusinessRuleID
        End Get
        Set
            If ((Me._lMasterBusinessRuleID = value)  _
                        = false) Then
                ' Raised before the store so a change tracker can still capture the original
                ' value.
                Me.SendPropertyChanging
                Me._lMasterBusinessRuleID = value
                Me.SendPropertyChanged("lMasterBusinessRuleID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VarChar(1024) with no NOT NULL, so Nothing is a legal value and is written as NULL;
    ''' String.Equals compares ordinally and treats Nothing and "" as different, so changing case or
    ''' clearing the text raises both events.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMasterBusinessRule", DbType:="VarChar(1024)")>  _
    Public Property szMasterBusinessRule() As String
        Get
            Return Me._szMasterBusinessRule
        End Get
        Set
            If (String.Equals(Me._szMasterBusinessRule, value) = false) Then
                Me.SendPropertyChanging
                Me._szMasterBusinessRule = value
                Me.SendPropertyChanged("szMasterBusinessRule")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NOT NULL SmallInt held as Short, range -32768 through 32767; a new object starts at 0 until
    ''' set or loaded.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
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
    
    ''' <summary>
    ''' Nullable Equals counts two Nothing values as equal, so clearing an empty date raises
    ''' nothing, while replacing a date with Nothing raises both events.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
    ''' Nullable VarChar(50) audit column; the setter does not enforce the length.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
    
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
    
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
    
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
    ''' Plain nullable SmallInt column; this class never changes it on its own, so callers set it
    ''' like any other column.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
    
    ''' <summary>
    ''' Nullable VarChar(50) with the same ordinal, Nothing-aware comparison as the other strings;
    ''' "abc" over "ABC" counts as a change.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szKey", DbType:="VarChar(50)")>  _
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set
            If (String.Equals(Me._szKey, value) = false) Then
                Me.SendPropertyChanging
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Implementing both interfaces lets the context subscribe and track changes per property as
    ''' they happen.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Checks the backing delegate so nothing is raised without a handler; Overridable lets a
    ''' subclass hook every change notice.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' New args each call, since each names the property that just changed, e.g. "szKey".
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Narrow mapping of the same table with the key, rule text, sequence and szKey; the other columns
''' are neither read nor written through it.
''' </summary>
<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidMasterBusinessRules")>  _
Public Class tblValidMasterBusinessRule_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lMasterBusinessRuleID As Integer
    
    Private _szMasterBusinessRule As String
    
    Private _iSequence As Short
    
    Private _szKey As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Same key as the full class, so both types locate the same row by this value.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMasterBusinessRuleID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lMasterBusinessRuleID() As Integer
        Get
            Return Me._lMasterBusinessRuleID
        End Get
        Set
            If ((Me._lMasterBusinessRuleID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lMasterBusinessRuleID = value
                Me.SendPropertyChanged("lMasterBusinessRuleID")
            End If
        End Set
    End Property
    
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMasterBusinessRule", DbType:="VarChar(1024)")>  _
    Public Property szMasterBusinessRule() As String
        Get
            Return Me._szMasterBusinessRule
        End Get
        Set
            ' Ordinal, Nothing-aware comparison, as in the full class.
            If (String.Equals(Me._szMasterBusinessRule, value) = false) Then
                Me.SendPropertyChanging
                Me._szMasterBusinessRule = value
                Me.SendPropertyChanged("szMasterBusinessRule")
            End If
        End Set
    End Property
    
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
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
    
    ''' <summary>
    ''' Nullable VarChar(50); no length check happens here.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szKey", DbType:="VarChar(50)")>  _
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set
            If (String.Equals(Me._szKey, value) = false) Then
                Me.SendPropertyChanging
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Uses this class's own shared empty-name args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Property name travels in fresh args per call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
