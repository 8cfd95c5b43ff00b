' Sets up a LINQ to SQL DataContext for dbo.tblPreCloseAssignment_Talvedex and the entity class
' for its full row. The context's constructors only choose a connection and a mapping source. Its
' two table properties hand out GetTable queries, which run when enumerated and track the loaded
' objects for SubmitChanges. The entity's setters follow the compare, notify-changing, store,
' notify-changed sequence, so the context captures original values before each edit. Every date,
' audit and concurrency column here is NOT NULL and mapped to a non-nullable field.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
''' <summary>
''' Names the database used when the connection does not name one, such as by CreateDatabase; a
''' connection string that names its own database takes precedence.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>
Public Class PreCloseAssignment_TalvedexDataContext
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' One AttributeMappingSource is shared by every instance, so the model read from the mapping
    ''' attributes is built once and reused rather than rebuilt per context.
    ''' </summary>
    Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' Takes its connection string from the application settings entry; the other overloads let
        ' callers bypass that setting.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter shadows the shared field, so the caller's mapping source is used and the
    ''' shared one is ignored.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Returns the context's table for the full-row class. A LINQ query built on it does not reach
    ''' the database until it is enumerated.
    ''' </summary>
    Public ReadOnly Property tblPreCloseAssignment_Talvedex_Alls() As Global.System.Data.Linq.Table(Of tblPreCloseAssignment_Talvedex_All)
        Get
            Return Me.GetTable(Of tblPreCloseAssignment_Talvedex_All)()
        End Get
    End Property

    ''' <summary>
    ''' Exposes the _Count entity type through GetTable in the same way.
    ''' </summary>
    Public ReadOnly Property tblPreCloseAssignment_Talvedex_Counts() As Global.System.Data.Linq.Table(Of tblPreCloseAssignment_Talvedex_Count)
        Get
            Return Me.GetTable(Of tblPreCloseAssignment_Talvedex_Count)()
        End Get
    End Property
End Class
''' <summary>
''' Maps every column of dbo.tblPreCloseAssignment_Talvedex. No column is marked IsVersion or given
''' an UpdateCheck, so LINQ to SQL checks the original value of every column on update and delete. A
''' concurrent change to any of them raises ChangeConflictException at SubmitChanges.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPreCloseAssignment_Talvedex")>
Public Class tblPreCloseAssignment_Talvedex_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' A Char(36) key, so a shorter value reads back space-padded to 36 characters and then
    ''' compares unequal in the ordinal setter check.
    ''' </summary>
    Private _sPreCloseAssignmentID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable, unlike lOCID and lOLID, so Nothing is stored as NULL. The Equals-based setter
    ''' treats Nothing to Nothing as no change.
    ''' </summary>
    Private _lORID As Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssignmentID As String

    ''' <summary>
    ''' A new instance holds Date.MinValue here, which is below the range SQL datetime accepts.
    ''' Inserting without setting this date and the other two NOT NULL dates makes the submit fail.
    ''' </summary>
    Private _dtLastSyncDate As Date

    Private _szInsertID As String

    Private _dtInsertDate As Date

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Date

    Private _iConcurrencyID As Short

    Private _lCurrentAssignmentTier As Nullable(Of Integer)


    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPreCloseAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sPreCloseAssignmentID() As String
        Get
            Return Me._sPreCloseAssignmentID
        End Get
        Set(value As String)
            If (Not String.Equals(Me._sPreCloseAssignmentID, value)) Then
                Me.SendPropertyChanging()
                Me._sPreCloseAssignmentID = value
                Me.SendPropertyChanged("sPreCloseAssignmentID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(value As Nullable(Of Integer))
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
        Set(value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (Not String.Equals(Me._sAssignmentID, value)) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime NOT NULL")>
    Public Property dtLastSyncDate() As Date
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As Date)
            ' Date inequality compares ticks and ignores DateTimeKind, so assigning the same tick
            ' count with another Kind raises no events.
            If (Me._dtLastSyncDate <> value) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' NOT NULL, so a new instance's Nothing must be replaced before insert or the database refuses
    ''' the row. The same holds for the key, sAssignmentID and szLastUpdateID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szInsertID, value)) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime NOT NULL")>
    Public Property dtInsertDate() As Date
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As Date)
            If (Me._dtInsertDate <> value) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szLastUpdateID, value)) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime NOT NULL")>
    Public Property dtLastUpdateDate() As Date
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As Date)
            If (Me._dtLastUpdateDate <> value) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Non-nullable SmallInt with no IsVersion flag, so LINQ to SQL never changes it; any increment
    ''' is up to the caller. Adding 1 to 32767 as a Short throws OverflowException under VB's
    ''' default overflow checking.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt NOT NULL")>
    Public Property iConcurrencyID() As Short
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As Short)
            If ((Me._iConcurrencyID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Nullable tier: Nothing is stored as NULL, and the setter checks no range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCurrentAssignmentTier", DbType:="Int")>
    Public Property lCurrentAssignmentTier() As Nullable(Of Integer)
        Get
            Return Me._lCurrentAssignmentTier
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lCurrentAssignmentTier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCurrentAssignmentTier = value
                Me.SendPropertyChanged("lCurrentAssignmentTier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raises with the shared empty-named arguments before each store. A listener gets no property
    ''' name here and must rely on the following PropertyChanged for it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Fresh arguments per call carry the literal name from the setter. Renaming a property without
    ''' editing that literal sends the old name to bound handlers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
