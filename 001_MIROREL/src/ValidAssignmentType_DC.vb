' Maps the dbo.tblValidAssignmentType table for LINQ to SQL in the same manner as the status
' mapping: ValidAssignmentTypeDataContext holds the connection and exposes typed tables, and
' tblValidAssignmentType_ALL maps every column of a row. Unlike the status row it has no
' abbreviation column. Each setter compares first, then raises PropertyChanging, stores the value
' and raises PropertyChanged, which lets the context track edits until SubmitChanges.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Database(Name:="BrivaNo_Test")> _
Public Class ValidAssignmentTypeDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' One mapping shared by all instances, built once from the attributes on the entity classes.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' Takes the connection string from application settings under BrivaNoConnectionString.
        MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Overloads taking a mapping source let a caller replace the attribute mapping; the parameter
    ''' hides the shared field here.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Gives LINQ queries over the full-row class; rows fetched are tracked by this context until
    ''' SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblValidAssignmentType_ALLs() As System.Data.Linq.Table(Of tblValidAssignmentType_ALL)
        Get
            Return Me.GetTable(Of tblValidAssignmentType_ALL)()
        End Get
    End Property

    ''' <summary>
    ''' Another typed view of rows for list use, served by the same context and connection.
    ''' </summary>
    Public ReadOnly Property tblValidAssignmentType_ListBoxes() As System.Data.Linq.Table(Of tblValidAssignmentType_ListBox)
        Get
            Return Me.GetTable(Of tblValidAssignmentType_ListBox)()
        End Get
    End Property
End Class

''' <summary>
''' One full row of the type table, including audit fields and a concurrency number.
''' </summary>
<Table(Name:="dbo.tblValidAssignmentType")> _
Public Class tblValidAssignmentType_ALL
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every PropertyChanging event, so the property name it carries is always empty.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAssignmentTypeID As Integer

    Private _szAssignmentTypeName As String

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
    ''' Primary key used to identify tracked rows and locate them on update and delete.
    ''' </summary>
    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            ' Equal values leave the object untouched and unflagged for update.
            If ((Me._lAssignmentTypeID = value) _
                        = False) Then
                ' Fires before assignment so the change tracker can keep the original values it
                ' later compares against.
                Me.SendPropertyChanging()
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared NOT NULL to the mapping, though the setter does not reject Nothing.
    ''' </summary>
    <Column(Storage:="_szAssignmentTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAssignmentTypeName() As String
        Get
            Return Me._szAssignmentTypeName
        End Get
        Set(ByVal value As String)
            ' Null-aware ordinal comparison: "Daily" and "daily" differ and raise events, two
            ' Nothing values do not.
            If (String.Equals(Me._szAssignmentTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAssignmentTypeName = value
                Me.SendPropertyChanged("szAssignmentTypeName")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Short matches SmallInt, bounding the sequence to -32768 through 32767.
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

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nothing compared with Nothing is equal; Nothing compared with a date is a change.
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
    ''' Plain nullable column, not marked IsVersion, so only code that sets it changes it.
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

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when a handler is attached; a derived class may override it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds fresh event args carrying the changed property's name for each notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
