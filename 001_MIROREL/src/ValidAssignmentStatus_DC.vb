' Maps the dbo.tblValidAssignmentStatus table for LINQ to SQL queries and updates.
' ValidAssignmentStatus_DCDataContext holds the connection and hands out typed tables.
' tblValidAssignmentStatus_All maps every column of a row, while tblValidAssignmentStatus_ListBox
' maps only the ID, name, abbreviation and sequence of the same table, so a query through it
' selects just those four columns. Each setter raises PropertyChanging before storing a new value
' and PropertyChanged after it, which lets the context's change tracker record edits until
' SubmitChanges writes them back. Setting a property to the value it already holds raises nothing.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' Rows are read and written over whatever connection the chosen constructor supplies; the
''' attribute only names the database in the mapping.
''' </summary>
<Database(Name:="BrivaNo_Test")> _
Public Class ValidAssignmentStatus_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared, so every context instance reuses one mapping built from the Table and Column
    ''' attributes below instead of reading the attributes again each time.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' Reads the connection string from application settings under BrivaNoConnectionString.
        MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Lets a caller supply its own mapping source in place of the shared attribute one; inside
    ''' this constructor the parameter hides the shared field of the same name.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Returns the context's table for the full-row class; queries built on it are translated to
    ''' SQL and run when enumerated, and rows fetched through it are tracked for SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblValidAssignmentStatus_Alls() As System.Data.Linq.Table(Of tblValidAssignmentStatus_All)
        Get
            Return Me.GetTable(Of tblValidAssignmentStatus_All)()
        End Get
    End Property

    ''' <summary>
    ''' Same database table as tblValidAssignmentStatus_Alls but typed to the four-column class, so
    ''' list queries fetch fewer columns; to the context the two classes are separate entity types.
    ''' </summary>
    Public ReadOnly Property tblValidAssignmentStatus_ListBoxes() As System.Data.Linq.Table(Of tblValidAssignmentStatus_ListBox)
        Get
            Return Me.GetTable(Of tblValidAssignmentStatus_ListBox)()
        End Get
    End Property
End Class

''' <summary>
''' One full row of the status table, with audit dates, user IDs and a concurrency number alongside
''' the name, abbreviation and sequence.
''' </summary>
<Table(Name:="dbo.tblValidAssignmentStatus")> _
Public Class tblValidAssignmentStatus_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args instance with an empty property name is reused for every PropertyChanging
    ''' event, so a handler learns that some property of this row is about to change but not which
    ''' one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAssignmentStatusID As Integer

    Private _szAssignmentStatusName As String

    Private _sAssignmentStatusAbbreviation As String

    Private _iSequence As Short

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)


    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' Primary key: the context uses it to match a fetched row to an object it already tracks and
    ''' to locate the row for update and delete.
    ''' </summary>
    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            ' Compared by value; an equal value returns without events, so reassigning the same ID
            ' marks nothing as changed.
            If ((Me._lAssignmentStatusID = value) _
                        = False) Then
                ' Must fire before the field changes: the change tracker listens for it to keep
                ' the row's original values, which it later compares against to decide what to
                ' write.
                Me.SendPropertyChanging()
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False tells the mapping the column is NOT NULL, but the setter itself still
    ''' accepts Nothing.
    ''' </summary>
    <Column(Storage:="_szAssignmentStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAssignmentStatusName() As String
        Get
            Return Me._szAssignmentStatusName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and null-aware: two Nothing values are equal,
            ' Nothing against any string is not, and "Open" against "open" differs, so a change of
            ' case alone raises both events.
            If (String.Equals(Me._szAssignmentStatusName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAssignmentStatusName = value
                Me.SendPropertyChanged("szAssignmentStatusName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(3) is fixed length, so the database pads shorter values with spaces: storing "AB" reads
    ''' back as "AB ", which String.Equals then treats as different from "AB".
    ''' </summary>
    <Column(Storage:="_sAssignmentStatusAbbreviation", DbType:="Char(3)")> _
    Public Property sAssignmentStatusAbbreviation() As String
        Get
            Return Me._sAssignmentStatusAbbreviation
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentStatusAbbreviation, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentStatusAbbreviation = value
                Me.SendPropertyChanged("sAssignmentStatusAbbreviation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt NOT NULL maps to Short, so a sequence value must lie between -32768 and 32767.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable date maps to a DateTime column that may be NULL; Nothing here is written as NULL.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals counts two Nothing values as equal and Nothing against any date as
            ' different, so clearing a set date raises both events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not marked IsVersion, so the context neither increments nor refreshes this value; it changes
    ''' only when code sets the property.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declaring the events creates the hidden PropertyChangingEvent and PropertyChangedEvent
    ''' fields tested in the two Send methods.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when at least one handler is attached; Overridable so a derived class can add
    ''' work around the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Passes the property's name so bindings and the change tracker know which value changed; a
    ''' new args object is made for each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A second mapping of the same table limited to four columns; an insert through it writes only
''' those columns and leaves the rest to the database.
''' </summary>
<Table(Name:="dbo.tblValidAssignmentStatus")> _
Public Class tblValidAssignmentStatus_ListBox
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAssignmentStatusID As Integer

    Private _szAssignmentStatusName As String

    Private _sAssignmentStatusAbbreviation As String

    Private _iSequence As Short

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Same key as the full-row class, so a list row and a full row with equal lAssignmentStatusID
    ''' stand for one database row.
    ''' </summary>
    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_szAssignmentStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAssignmentStatusName() As String
        Get
            Return Me._szAssignmentStatusName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAssignmentStatusName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAssignmentStatusName = value
                Me.SendPropertyChanged("szAssignmentStatusName")
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentStatusAbbreviation", DbType:="Char(3)")> _
    Public Property sAssignmentStatusAbbreviation() As String
        Get
            Return Me._sAssignmentStatusAbbreviation
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentStatusAbbreviation, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentStatusAbbreviation = value
                Me.SendPropertyChanged("sAssignmentStatusAbbreviation")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            ' Same equality guard as the other setters: an unchanged sequence raises no events and
            ' so is never written back.
            If ((Me._iSequence = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
