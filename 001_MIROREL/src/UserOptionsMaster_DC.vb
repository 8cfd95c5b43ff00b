' Maps the dbo.tblUserOptionsMaster table for LINQ to SQL. The data context hands out typed
' tables, and two entity classes describe rows of that same table. tblUserOptionsMaster_All maps
' every listed column, while tblUserOptionsMaster_Master maps only the key, three integer ids and
' szInsertID, so queries through it read just those columns. Each property setter raises
' PropertyChanging before writing its field and PropertyChanged after, and only when the value
' really changes. The context uses these events to record original values and to pick the rows to
' update on SubmitChanges.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class UserOptionsMaster_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' One attribute mapping source is shared by every context built without an explicit mapping
	''' source, so the attribute metadata on the entity classes is read once and reused by later
	''' contexts.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		' Takes its connection string from the BrivaNoConnectionString application setting.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	''' <summary>
	''' Accepts a connection string or a database file path, as DataContext does, and still uses the
	''' shared attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Lets other ADO.NET code or other contexts share one existing connection, with the same
	''' attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' This overload and the next one take a different mapping source, such as an XmlMappingSource.
	''' The parameter hides the shared field of the same name, so the attribute mapping is not used
	''' here.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Queries here return full rows with every mapped column, and rows added here are inserted
	''' with all of them.
	''' </summary>
	Public ReadOnly Property tblUserOptionsMaster_Alls() As System.Data.Linq.Table(Of tblUserOptionsMaster_All)
		Get
			Return Me.GetTable(Of tblUserOptionsMaster_All)
		End Get
	End Property
	
	''' <summary>
	''' Reads the same dbo.tblUserOptionsMaster rows as the property above, but only the columns
	''' that tblUserOptionsMaster_Master maps. The context tracks objects of the two classes
	''' separately, so a change made through one class is not seen in loaded objects of the other.
	''' </summary>
	Public ReadOnly Property tblUserOptionsMaster_Masters() As System.Data.Linq.Table(Of tblUserOptionsMaster_Master)
		Get
			Return Me.GetTable(Of tblUserOptionsMaster_Master)
		End Get
	End Property
End Class

''' <summary>
''' Full row of dbo.tblUserOptionsMaster. Only lUserOptionsMasterID is marked as the key, so updates
''' and deletes find the row by that column.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUserOptionsMaster")>  _
Public Class tblUserOptionsMaster_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance serves every PropertyChanging event. Its property name is empty, so
    ''' handlers learn only that some property of this row is about to change, not which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lUserOptionsMasterID As Integer

    Private _lOCID As Integer

    ''' <summary>
    ''' The only nullable id here: lOCID, lOLID and lUsersID map NOT NULL columns and start at 0 on
    ''' a new object.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lUsersID As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nothing marks this column as a version column and no code here changes it, so it is read and
    ''' written like any other column.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The key is not marked as database-generated, so the value set here is what gets inserted; a
    ''' new object starts at 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsMasterID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lUserOptionsMasterID() As Integer
        Get
            Return Me._lUserOptionsMasterID
        End Get
        Set
            ' Setter pattern used by every property: compare, and on a change raise
            ' PropertyChanging, store the value, then raise PropertyChanged with the property's
            ' name. Setting 5 over 5 raises nothing and leaves the row unmodified for
            ' SubmitChanges.
            If ((Me._lUserOptionsMasterID = value) _
                = False) Then
                ' Must run before the field is written so the context can copy the old values
                ' first; after the assignment, the original value would be gone.
                Me.SendPropertyChanging()
                Me._lUserOptionsMasterID = value
                Me.SendPropertyChanged("lUserOptionsMasterID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number as
            ' different. Clearing 7 to Nothing counts as a change; Nothing over Nothing does not.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set
            If ((Me._lUsersID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' "abc" over "ABC" is a change, and so is an empty string over Nothing.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called by every setter just before its field changes. An override that skips the base call
    ''' would stop the context from hearing about changes to this object.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds new arguments on each call because, unlike the changing event, this one carries the
    ''' name of the changed property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Second mapping of dbo.tblUserOptionsMaster with five columns. Inserts through it send only those
''' columns, so the table supplies the rest, and updates touch only these.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUserOptionsMaster")> _
Public Class tblUserOptionsMaster_Master
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lUserOptionsMasterID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lUsersID As Integer

    ''' <summary>
    ''' szInsertID is the only text column here. The sync, update and concurrency columns of the
    ''' full class cannot be read or set through this class.
    ''' </summary>
    Private _szInsertID As String

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsMasterID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lUserOptionsMasterID() As Integer
        Get
            Return Me._lUserOptionsMasterID
        End Get
        Set
            If ((Me._lUserOptionsMasterID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lUserOptionsMasterID = value
                Me.SendPropertyChanged("lUserOptionsMasterID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set
            If ((Me._lUsersID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Does the same job as in the full class: the context's handler saves original values of this
    ''' object before each change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
