Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Writes the mobile client errors to dbo.tblRCExceptions.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class RCExceptions_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by every context of this class, so the attribute mapping of tblRCException_All is
    ''' built once and reused.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' Given a connection string, the context opens and closes its own connection as queries run.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Given a connection object, the context uses it rather than making its own.
    ''' </summary>
    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Rows queued on this table with InsertOnSubmit reach dbo.tblRCExceptions only when
    ''' SubmitChanges runs on the same context.
    ''' </summary>
    Public ReadOnly Property tblRCException_Alls() As Table(Of tblRCException_All)
        Get
            Return Me.GetTable(Of tblRCException_All)
        End Get
    End Property
End Class

''' <summary>
''' An error reported by a mobile client. The key is a GUID the caller sets before insert.
''' </summary>
<Table(Name:="dbo.tblRCExceptions")>
Public Class tblRCException_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty name serves every PropertyChanging event, because that
    ''' event only signals that some value of the row is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Char(36) fits a GUID in its hyphenated text form, which is 32 hex digits plus 4 hyphens.
    ''' </summary>
    Private _sRCExceptionID As String

    ''' <summary>
    ''' lOCID and lOLID are plain Integers, so a row never given them is written with 0, not NULL.
    ''' </summary>
    Private _lOCID As Integer

    Private _lOLID As Integer

    ''' <summary>
    ''' Nullable, so Nothing is written as NULL; any value must fit SmallInt, from -32768 to 32767.
    ''' </summary>
    Private _lPlatformID As System.Nullable(Of Short)

    ''' <summary>
    ''' TinyInt matches the 0 to 255 range of Byte, and Nothing leaves the column NULL.
    ''' </summary>
    Private _bytHandledException As System.Nullable(Of Byte)

    ''' <summary>
    ''' The column is NOT NULL, so inserting a row with this left as Nothing fails at the database.
    ''' </summary>
    Private _szExceptionName As String

    Private _szStackTrace As String

    Private _szClientVersion As String

    Private _szDevice As String

    Private _szOperatingSystem As String

    ''' <summary>
    ''' Every date column here is nullable and none is set by this class; the caller supplies them.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Not marked IsVersion, so this value is written like any other column and no version check is
    ''' based on it.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' The sole primary key, so each row needs a distinct value before it is inserted.
    ''' </summary>
    <Column(Storage:="_sRCExceptionID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sRCExceptionID() As String
        Get
            Return Me._sRCExceptionID
        End Get
        Set(value As String)
            ' Shared String.Equals treats two Nothings as equal but Nothing and "" as different,
            ' so setting "" over Nothing counts as a change.
            If (String.Equals(Me._sRCExceptionID, value) = False) Then
                ' The changing event fires before the field is written, so listeners still see the
                ' old value; the changed event follows with the property name.
                Me.SendPropertyChanging()
                Me._sRCExceptionID = value
                Me.SendPropertyChanged("sRCExceptionID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            ' Setting the value the field already holds raises neither event, so the row is not
            ' marked as changed.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lPlatformID", DbType:="SmallInt")>
    Public Property lPlatformID() As System.Nullable(Of Short)
        Get
            Return Me._lPlatformID
        End Get
        Set(value As System.Nullable(Of Short))
            ' Nullable Equals is true when both sides lack a value or both hold the same number,
            ' so setting Nothing over Nothing raises no events.
            If (Me._lPlatformID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPlatformID = value
                Me.SendPropertyChanged("lPlatformID")
            End If
        End Set
    End Property

    <Column(Storage:="_bytHandledException", DbType:="TinyInt")>
    Public Property bytHandledException() As System.Nullable(Of Byte)
        Get
            Return Me._bytHandledException
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytHandledException.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytHandledException = value
                Me.SendPropertyChanged("bytHandledException")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The name is also limited to 100 characters by the column.
    ''' </summary>
    <Column(Storage:="_szExceptionName", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)>
    Public Property szExceptionName() As String
        Get
            Return Me._szExceptionName
        End Get
        Set(value As String)
            If (String.Equals(Me._szExceptionName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szExceptionName = value
                Me.SendPropertyChanged("szExceptionName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds up to 2048 characters, so a longer stack trace has to be shortened before
    ''' insert.
    ''' </summary>
    <Column(Storage:="_szStackTrace", DbType:="VarChar(2048) NOT NULL", CanBeNull:=False)>
    Public Property szStackTrace() As String
        Get
            Return Me._szStackTrace
        End Get
        Set(value As String)
            If (String.Equals(Me._szStackTrace, value) = False) Then
                Me.SendPropertyChanging()
                Me._szStackTrace = value
                Me.SendPropertyChanged("szStackTrace")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable and at most 30 characters.
    ''' </summary>
    <Column(Storage:="_szClientVersion", DbType:="VarChar(30)")>
    Public Property szClientVersion() As String
        Get
            Return Me._szClientVersion
        End Get
        Set(value As String)
            If (String.Equals(Me._szClientVersion, value) = False) Then
                Me.SendPropertyChanging()
                Me._szClientVersion = value
                Me.SendPropertyChanged("szClientVersion")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Device and operating system are both optional, up to 100 characters each.
    ''' </summary>
    <Column(Storage:="_szDevice", DbType:="VarChar(100)")>
    Public Property szDevice() As String
        Get
            Return Me._szDevice
        End Get
        Set(value As String)
            If (String.Equals(Me._szDevice, value) = False) Then
                Me.SendPropertyChanging()
                Me._szDevice = value
                Me.SendPropertyChanged("szDevice")
            End If
        End Set
    End Property

    <Column(Storage:="_szOperatingSystem", DbType:="VarChar(100)")>
    Public Property szOperatingSystem() As String
        Get
            Return Me._szOperatingSystem
        End Get
        Set(value As String)
            If (String.Equals(Me._szOperatingSystem, value) = False) Then
                Me.SendPropertyChanging()
                Me._szOperatingSystem = value
                Me.SendPropertyChanged("szOperatingSystem")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the columns below it, nothing in this class fills this one; whatever the caller sets
    ''' before insert is what gets written.
    ''' </summary>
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
    ''' A DataContext listens here to note which rows change, which is how it knows what to update
    ''' at SubmitChanges.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each real change, with the property's name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing field VB declares for the event; it is Nothing
        ' while no handler is attached, and then nothing is raised.
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The same check is made on the PropertyChanged backing field.
        If Not PropertyChangedEvent Is Nothing Then
            ' New args are made each time, carrying the name the setter passed, such as
            ' "szDevice".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
