Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblRCUserRatings.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class UserFeedback_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared, so every instance of this context reuses one AttributeMappingSource, which reads the
    ''' Table and Column attributes of the entity classes once and caches the resulting model
    ''' instead of rebuilding it for each context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' The string goes straight to the base DataContext; with no parameterless constructor here,
    ''' every caller must supply a connection string or a connection.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Queries and SubmitChanges run over the connection the caller passes in, so several contexts
    ''' or plain ADO.NET code can work over that one connection.
    ''' </summary>
    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each call returns the Table for tblRCUserRating. LINQ queries over it become SQL against
    ''' dbo.tblRCUserRatings, and InsertOnSubmit or DeleteOnSubmit on it reach the database only at
    ''' SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblRCUserRatings() As Table(Of tblRCUserRating)
        Get
            Return Me.GetTable(Of tblRCUserRating)
        End Get
    End Property
End Class

''' <summary>
''' Login count and rating answer of a user on one platform. The key is a GUID the caller sets
''' before insert.
''' </summary>
<Table(Name:="dbo.tblRCUserRatings")>
Public Class tblRCUserRating
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty name serves every change. The LINQ to SQL change
    ''' tracker only needs to know that an entity is about to change, not which member, so no
    ''' allocation is made per call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' When rows are read, LINQ to SQL writes these fields directly through the Storage names in
    ''' the Column attributes, so loading a row bypasses the setters and raises no change events.
    ''' </summary>
    Private _sUserRatingID As String

    Private _lUserID As Integer

    Private _lPlatformID As System.Nullable(Of Short)

    Private _lNumberOfLogins As Integer

    Private _lUserRatingStatus As Integer

    Private _szFeedback As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' The key is not database-generated, so an insert sends exactly the string held here, and
    ''' Nothing fails the NOT NULL column. A GUID in hyphenated text form, 32 hex digits plus 4
    ''' hyphens, fills the 36 characters exactly. LINQ to SQL refuses to submit a changed key for a
    ''' row the context already tracks.
    ''' </summary>
    <Column(Storage:="_sUserRatingID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sUserRatingID() As String
        Get
            Return Me._sUserRatingID
        End Get
        Set(value As String)
            ' String.Equals compares ordinally and case-sensitively, so changing only the letter
            ' case counts as a change. An equal value returns early, so the tracker never sees an
            ' unchanged member as modified.
            If (String.Equals(Me._sUserRatingID, value) = False) Then
                ' This is raised before the field is written so that the change tracker can copy
                ' the entity's original values before the first modification. Raising it after the
                ' assignment would lose the old value.
                Me.SendPropertyChanging()
                Me._sUserRatingID = value
                Me.SendPropertyChanged("sUserRatingID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is neither nullable in the table nor in the type, so a new row that was never
    ''' set is inserted with 0.
    ''' </summary>
    <Column(Storage:="_lUserID", DbType:="Int NOT NULL")>
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set(value As Integer)
            If ((Me._lUserID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here is written as NULL. SmallInt and Short share the range −32768 to 32767.
    ''' </summary>
    <Column(Storage:="_lPlatformID", DbType:="SmallInt")>
    Public Property lPlatformID() As System.Nullable(Of Short)
        Get
            Return Me._lPlatformID
        End Get
        Set(value As System.Nullable(Of Short))
            ' Nullable.Equals treats two Nothing values as equal, but Nothing and 0 as different.
            ' Setting 0 on a row whose column is NULL is therefore recorded as a change.
            If (Me._lPlatformID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPlatformID = value
                Me.SendPropertyChanged("lPlatformID")
            End If
        End Set
    End Property

    <Column(Storage:="_lNumberOfLogins", DbType:="Int NOT NULL")>
    Public Property lNumberOfLogins() As Integer
        Get
            Return Me._lNumberOfLogins
        End Get
        Set(value As Integer)
            If ((Me._lNumberOfLogins = value) = False) Then
                Me.SendPropertyChanging()
                Me._lNumberOfLogins = value
                Me.SendPropertyChanged("lNumberOfLogins")
            End If
        End Set
    End Property

    <Column(Storage:="_lUserRatingStatus", DbType:="Int NOT NULL")>
    Public Property lUserRatingStatus() As Integer
        Get
            Return Me._lUserRatingStatus
        End Get
        Set(value As Integer)
            If ((Me._lUserRatingStatus = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserRatingStatus = value
                Me.SendPropertyChanged("lUserRatingStatus")
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL does not check length. Text longer than 1024 characters is rejected by the
    ''' database when changes are submitted, not when this property is set.
    ''' </summary>
    <Column(Storage:="_szFeedback", DbType:="VarChar(1024)")>
    Public Property szFeedback() As String
        Get
            Return Me._szFeedback
        End Get
        Set(value As String)
            If (String.Equals(Me._szFeedback, value) = False) Then
                Me.SendPropertyChanging()
                Me._szFeedback = value
                Me.SendPropertyChanged("szFeedback")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server DateTime stores time only to about 1/300 of a second, so a Date written here can
    ''' come back rounded when the row is reloaded.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Date equality compares ticks only and ignores DateTimeKind. Re-labelling the same
            ' instant between Local and Utc with equal ticks is not seen as a change.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Because this column is not marked IsVersion, LINQ to SQL neither increments nor refreshes
    ''' it. With no version member in the class, every column, this one included, is compared
    ''' against the values first read when an update is submitted, and a mismatch raises
    ''' ChangeConflictException.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext subscribes to this event to learn that an entity is about to change. A class
    ''' without it forces the tracker to keep a copy of every loaded object.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The check skips raising the event when no handler is attached, as for an object created
        ' with New that no context tracks yet.
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is made per call to carry the member name, which bound controls and other
    ''' listeners use to refresh just that value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
