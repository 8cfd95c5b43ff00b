' Maps the dbo.tblValidMake table onto two LINQ to SQL entity classes. tblValidMake_All carries
' every column, including the sync, audit and concurrency fields. tblValidMake_List carries only
' the key, name and sequence columns, so reads through it are lighter. Each setter compares the
' new value with its backing field. Only on a real change does it raise PropertyChanging, store
' the value, then raise PropertyChanged with the property name, so a listener sees the first
' notice while the old value is still in place. Loading rows writes the fields named in Storage
' directly, so materialization raises none of these events.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidMake")>  _
Public Class tblValidMake_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notice from
    ''' every instance, so no allocation happens per change, and handlers cannot learn from these
    ''' args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lMakeID As Integer
    
    Private _szMakeName As String
    
    Private _iSequence As Short
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Primary key, so LINQ to SQL uses it for object identity and to find the row on update;
    ''' setting 7 over an existing 7 raises no events and changes nothing.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMakeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lMakeID() As Integer
        Get
            Return Me._lMakeID
        End Get
        Set
            If ((Me._lMakeID = value)  _
                        = false) Then
                ' Raised before the assignment so a change tracker can still capture the original
                ' value; moving it after the store would show listeners the new value instead.
                Me.SendPropertyChanging
                Me._lMakeID = value
                Me.SendPropertyChanged("lMakeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is NOT NULL, but the setter does not check for Nothing or for the 50-character
    ''' limit. String.Equals treats Nothing and "" as different, so switching between them raises
    ''' both events, and it compares ordinally, so "FORD" over "Ford" counts as a change.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMakeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szMakeName() As String
        Get
            Return Me._szMakeName
        End Get
        Set
            If (String.Equals(Me._szMakeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szMakeName = value
                Me.SendPropertyChanged("szMakeName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallInt maps to Short, so values range from -32768 through 32767; a new object starts at 0
    ''' until set or loaded.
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
    ''' Nullable Equals treats two Nothing values as equal and Nothing versus a date as different,
    ''' so clearing an already empty date raises nothing while clearing a set date raises both
    ''' events.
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
    ''' Nullable VarChar(50) audit column with the same ordinal, Nothing-aware comparison as
    ''' szMakeName; no length check happens here.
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
    ''' Mapped as an ordinary nullable SmallInt column; this class never changes it on its own, so
    ''' callers set it like any other column.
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
    ''' Implementing both interfaces lets a DataContext subscribe and track changes per property as
    ''' they happen.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Checks the event's backing delegate so nothing is raised when no handler is attached;
    ''' Overridable lets a subclass add work around every change notice.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' New args per call, because each carries the specific property name, e.g. "iSequence" after
    ''' that setter stores a new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Second mapping of the same table with only lMakeID, szMakeName and iSequence, so queries through
''' it select just those columns. It keeps the same key, the same compare-then-notify setters and
''' the same event helpers as tblValidMake_All.
''' </summary>
<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidMake")>  _
Public Class tblValidMake_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lMakeID As Integer
    
    Private _szMakeName As String
    
    Private _iSequence As Short
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Same key rule as the full class: an unchanged integer raises no events.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMakeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lMakeID() As Integer
        Get
            Return Me._lMakeID
        End Get
        Set
            If ((Me._lMakeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lMakeID = value
                Me.SendPropertyChanged("lMakeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ordinal, Nothing-aware comparison; Nothing and "" count as different values.
    ''' </summary>
    <global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMakeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szMakeName() As String
        Get
            Return Me._szMakeName
        End Get
        Set
            If (String.Equals(Me._szMakeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szMakeName = value
                Me.SendPropertyChanged("szMakeName")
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
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Uses the class's own shared empty-name args, so handlers get no property name before the
    ''' change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
