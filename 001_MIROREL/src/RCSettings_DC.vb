Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes the per-user settings in dbo.tblRCSettings.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class RCSettings_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' One attribute mapping, built once and shared by every context of this class, covers both row
    ''' classes.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' Builds a context that manages its own connection from the string.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Uses the supplied connection instead of creating one.
    ''' </summary>
    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Full rows of dbo.tblRCSettings; inserts and updates go through this table, since only this
    ''' row class has a key.
    ''' </summary>
    Public ReadOnly Property tblRCSetting_Alls() As Table(Of tblRCSetting_All)
        Get
            Return Me.GetTable(Of tblRCSetting_All)
        End Get
    End Property

    ''' <summary>
    ''' The same dbo.tblRCSettings seen through four columns only, so queries here select just
    ''' lUsersID, lMasterSettingID, lChildSettingID and bytEnabled.
    ''' </summary>
    Public ReadOnly Property tblRCSetting_Lists() As Table(Of tblRCSetting_List)
        Get
            Return Me.GetTable(Of tblRCSetting_List)
        End Get
    End Property
End Class

''' <summary>
''' A user setting row. New rows are inserted without a key, so lRCSettingID is the database-
''' generated identity.
''' </summary>
<Table(Name:="dbo.tblRCSettings")>
Public Class tblRCSetting_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every PropertyChanging event; the empty name tells listeners only that the row is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Holds 0 on a new row until SubmitChanges brings back the identity the database assigned.
    ''' </summary>
    Private _lRCSettingID As Integer

    ''' <summary>
    ''' A plain Integer, so an unset value is written as 0 rather than NULL; the same holds for
    ''' every NOT NULL Integer and the Byte below.
    ''' </summary>
    Private _lOCID As Integer

    Private _lOLID As Integer

    ''' <summary>
    ''' Links the row to a user by ID, and nothing in this class checks that the user exists.
    ''' </summary>
    Private _lUsersID As Integer

    Private _lMasterSettingID As Integer

    Private _lChildSettingID As Integer

    Private _bytEnabled As Byte

    ''' <summary>
    ''' Nullable and up to 1024 characters; Nothing is written as NULL.
    ''' </summary>
    Private _szChildSettings As String

    ''' <summary>
    ''' None of the date columns is set by this class, and Nothing in any of them is written as
    ''' NULL.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Not marked IsVersion, so no version check relies on it and it is written like any other
    ''' value.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' IsDbGenerated keeps any value set here out of the INSERT, and AutoSync OnInsert reads the
    ''' identity back afterwards, so a new row holding 0 comes back with the generated number, for
    ''' example 57.
    ''' </summary>
    <Column(Storage:="_lRCSettingID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lRCSettingID() As Integer
        Get
            Return Me._lRCSettingID
        End Get
        Set(value As Integer)
            ' An equal value raises no events and leaves the row unchanged as far as the context
            ' can tell.
            If ((Me._lRCSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lRCSettingID = value
                Me.SendPropertyChanged("lRCSettingID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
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

    ''' <summary>
    ''' The column is NOT NULL, so every setting row carries a user ID, which is 0 when the caller
    ''' leaves it unset.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL")>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The master and child IDs are both NOT NULL Integers and are stored exactly as set, with no
    ''' check against other tables here.
    ''' </summary>
    <Column(Storage:="_lMasterSettingID", DbType:="Int NOT NULL")>
    Public Property lMasterSettingID() As Integer
        Get
            Return Me._lMasterSettingID
        End Get
        Set(value As Integer)
            If ((Me._lMasterSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lMasterSettingID = value
                Me.SendPropertyChanged("lMasterSettingID")
            End If
        End Set
    End Property

    <Column(Storage:="_lChildSettingID", DbType:="Int NOT NULL")>
    Public Property lChildSettingID() As Integer
        Get
            Return Me._lChildSettingID
        End Get
        Set(value As Integer)
            If ((Me._lChildSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lChildSettingID = value
                Me.SendPropertyChanged("lChildSettingID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt NOT NULL held as a Byte, so the value lies in 0 to 255 and is never NULL.
    ''' </summary>
    <Column(Storage:="_bytEnabled", DbType:="TinyInt NOT NULL")>
    Public Property bytEnabled() As Byte
        Get
            Return Me._bytEnabled
        End Get
        Set(value As Byte)
            If ((Me._bytEnabled = value) = False) Then
                Me.SendPropertyChanging()
                Me._bytEnabled = value
                Me.SendPropertyChanged("bytEnabled")
            End If
        End Set
    End Property

    <Column(Storage:="_szChildSettings", DbType:="VarChar(1024)")>
    Public Property szChildSettings() As String
        Get
            Return Me._szChildSettings
        End Get
        Set(value As String)
            ' Shared String.Equals sees two Nothings as equal and Nothing as unlike "", so
            ' replacing Nothing with "" raises both events and is saved.
            If (String.Equals(Me._szChildSettings, value) = False) Then
                Me.SendPropertyChanging()
                Me._szChildSettings = value
                Me.SendPropertyChanged("szChildSettings")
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
    ''' Nothing here fills this field or the ID and date fields after it; the caller sets them
    ''' before submit.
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
    ''' The DataContext listens here so that, at SubmitChanges, it knows which rows were changed.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Follows each real change and names the property.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' This is the backing field VB declares for the event; Nothing means no handler is
        ' attached, and then no event is raised.
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            ' Fresh args are made on each call and carry the setter's name, such as "bytEnabled".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' The setting columns sent to the client with the login and settings results.
''' </summary>
<Table(Name:="dbo.tblRCSettings")>
Public Class tblRCSetting_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' As in the full row class, one empty-name args object serves every changing event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' No column of this class is marked IsPrimaryKey, so the context treats these rows as
    ''' read-only: they can be queried but not inserted, updated or deleted.
    ''' </summary>
    Private _lUsersID As Integer

    Private _lMasterSettingID As Integer

    Private _lChildSettingID As Integer

    Private _bytEnabled As Byte

    ''' <summary>
    ''' Maps to the same lUsersID column that tblRCSetting_All writes, so both classes see the same
    ''' value for a row.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL")>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    <Column(Storage:="_lMasterSettingID", DbType:="Int NOT NULL")>
    Public Property lMasterSettingID() As Integer
        Get
            Return Me._lMasterSettingID
        End Get
        Set(value As Integer)
            If ((Me._lMasterSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lMasterSettingID = value
                Me.SendPropertyChanged("lMasterSettingID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same column as tblRCSetting_All.lChildSettingID, so rows read here match those in the
    ''' full class one for one.
    ''' </summary>
    <Column(Storage:="_lChildSettingID", DbType:="Int NOT NULL")>
    Public Property lChildSettingID() As Integer
        Get
            Return Me._lChildSettingID
        End Get
        Set(value As Integer)
            If ((Me._lChildSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lChildSettingID = value
                Me.SendPropertyChanged("lChildSettingID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same TinyInt NOT NULL column as in the full class, holding 0 to 255.
    ''' </summary>
    <Column(Storage:="_bytEnabled", DbType:="TinyInt NOT NULL")>
    Public Property bytEnabled() As Byte
        Get
            Return Me._bytEnabled
        End Get
        Set(value As Byte)
            ' Equal values raise no events.
            If ((Me._bytEnabled = value) = False) Then
                Me.SendPropertyChanging()
                Me._bytEnabled = value
                Me.SendPropertyChanged("bytEnabled")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With no key the context does not track these rows, so a change made to one of them here is
    ''' never written back.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Raised only when handlers are attached.
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' New args are made on each call, naming the property that was set.
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
