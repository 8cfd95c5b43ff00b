' Maps SQL Server rows to objects through LINQ to SQL. The DataContext subclass opens a connection
' and hands out typed Table(Of T) objects for queries, and the entity class mirrors each column of
' dbo.tblOutsourceAssignmentRelationship as a property. When a query materializes a row, the
' context fills the private Storage fields directly. When calling code later sets a property, the
' setter raises PropertyChanging before the assignment and PropertyChanged after it. The context
' listens for these events so that SubmitChanges knows which entities to write. All mapping comes
' from the Table, Column and Database attributes, which the shared AttributeMappingSource reads.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' The Database attribute names the database the mapping describes. The connection string or
''' connection passed to a constructor decides where the context actually connects.
''' </summary>
<Database(Name:="BrivaNo_test")> _
Public Class OutsourceAssignmentRelationship_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' One AttributeMappingSource is shared by every context built with the first three
    ''' constructors, so the attribute metadata is read once and reused rather than rebuilt per
    ''' context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Each call returns the context's table for the entity type. Queries composed on it run
    ''' against the database only when enumerated, and the entities they return are tracked by this
    ''' context instance.
    ''' </summary>
    Public ReadOnly Property tblOutsourceAssignmentRelationship_Alls() As System.Data.Linq.Table(Of tblOutsourceAssignmentRelationship_All)
        Get
            Return Me.GetTable(Of tblOutsourceAssignmentRelationship_All)()
        End Get
    End Property

    ''' <summary>
    ''' Works like the property above, but returns the table for the count entity type.
    ''' </summary>
    Public ReadOnly Property tblOutsourceAssignmentRelationship_Counts() As System.Data.Linq.Table(Of tblOutsourceAssignmentRelationship_Count)
        Get
            Return Me.GetTable(Of tblOutsourceAssignmentRelationship_Count)()
        End Get
    End Property

    Public Sub New()
        ' The parameterless constructor takes its connection string from application settings, so
        ' changing the target database needs no code change.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)

    End Sub

    Public Sub New(ByVal connection As String)
        ' A caller-supplied connection string or IDbConnection is combined with the shared
        ' attribute mapping.
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        ' Here the parameter named mappingSource shadows the shared field, so the caller's mapping
        ' replaces the attribute-based one for this context.
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub
End Class


''' <summary>
''' Each instance stands for one row of dbo.tblOutsourceAssignmentRelationship. Columns without a
''' Name in their Column attribute map to the column with the same name as the property.
''' </summary>
<Table(Name:="dbo.tblOutsourceAssignmentRelationship")> _
Public Class tblOutsourceAssignmentRelationship_All
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    ''' <summary>
    ''' PropertyChanging carries no property name, so a single args object with an empty name is
    ''' created once and reused for every notification, avoiding an allocation per setter call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()

    End Sub

    Private _sOutsourceAssignmentRelationshipID As String
    ''' <summary>
    ''' The primary key gives the context its identity map: two queries returning the same key yield
    ''' the same object. Updates and deletes also locate the row by this value. Char(36) fits a
    ''' 36-character string exactly, and CanBeNull:=False records that the column refuses NULL.
    ''' </summary>
    <Column(Storage:="_sOutsourceAssignmentRelationshipID", CanBeNull:=False, DbType:="Char(36) NOT NULL", IsPrimaryKey:=True)> _
    Public Property sOutsourceAssignmentRelationshipID() As String
        Get
            Return Me._sOutsourceAssignmentRelationshipID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so clearing a value never
            ' throws. Equals(Nothing, Nothing) is True and raises no events. Equals(Nothing, "")
            ' is False, so that change is tracked.
            If (String.Equals(Me._sOutsourceAssignmentRelationshipID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sOutsourceAssignmentRelationshipID = value
                Me.SendPropertyChanged("sOutsourceAssignmentRelationshipID")
            End If
        End Set
    End Property

    Private _lOCID As Integer
    ''' <summary>
    ''' A non-nullable Integer that is never set holds 0 and is written as 0 on insert, because the
    ''' type cannot express a missing value.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' The guard skips notification when the value is unchanged. For example, setting 5
            ' over 5 leaves the entity unmodified and out of the next SubmitChanges.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column accepts NULL, so the property is Nullable(Of Integer). A value with no content is
    ''' written as NULL.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any number. Nothing to Nothing raises no events, while Nothing to 0 does.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    Private _lOLID As Integer
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    Private _sPrimaryAssignmentID As String
    ''' <summary>
    ''' Like the key column, this is fixed-width Char(36) and non-null. A string shorter than 36
    ''' characters comes back from SQL Server padded with trailing spaces, so a later setter
    ''' comparison against the unpadded text counts as a change.
    ''' </summary>
    <Column(Storage:="_sPrimaryAssignmentID", CanBeNull:=False, DbType:="Char(36) NOT NULL")> _
    Public Property sPrimaryAssignmentID() As String
        Get
            Return Me._sPrimaryAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sPrimaryAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sPrimaryAssignmentID = value
                Me.SendPropertyChanged("sPrimaryAssignmentID")
            End If
        End Set
    End Property

    Private _lAssigneeUsersID As Integer
    <Column(Storage:="_lAssigneeUsersID", DbType:="Int NOT NULL")> _
    Public Property lAssigneeUsersID() As Integer
        Get
            Return Me._lAssigneeUsersID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssigneeUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssigneeUsersID = value
                Me.SendPropertyChanged("lAssigneeUsersID")
            End If
        End Set
    End Property

    Private _lOutSourceUsersID As Integer
    <Column(Storage:="_lOutSourceUsersID", DbType:="Int NOT NULL")> _
    Public Property lOutSourceUsersID() As Integer
        Get
            Return Me._lOutSourceUsersID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOutSourceUsersID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOutSourceUsersID = value
                Me.SendPropertyChanged("lOutSourceUsersID")
            End If
        End Set
    End Property

    Private _sSecondaryAssignmentID As String
    <Column(Storage:="_sSecondaryAssignmentID", CanBeNull:=False, DbType:="Char(36) NOT NULL")> _
    Public Property sSecondaryAssignmentID() As String
        Get
            Return Me._sSecondaryAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sSecondaryAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sSecondaryAssignmentID = value
                Me.SendPropertyChanged("sSecondaryAssignmentID")
            End If
        End Set
    End Property

    Private _lSecondaryCompanyID As Integer
    <Column(Storage:="_lSecondaryCompanyID", DbType:="Int NOT NULL")> _
    Public Property lSecondaryCompanyID() As Integer
        Get
            Return Me._lSecondaryCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lSecondaryCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lSecondaryCompanyID = value
                Me.SendPropertyChanged("lSecondaryCompanyID")
            End If
        End Set
    End Property

    Private _lSecondaryCompanyLocationID As Integer
    <Column(Storage:="_lSecondaryCompanyLocationID", DbType:="Int NOT NULL")> _
    Public Property lSecondaryCompanyLocationID() As Integer
        Get
            Return Me._lSecondaryCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lSecondaryCompanyLocationID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lSecondaryCompanyLocationID = value
                Me.SendPropertyChanged("lSecondaryCompanyLocationID")
            End If
        End Set
    End Property

    Private _dtLastSyncDate As System.Nullable(Of Date)
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    Private _szInsertID As String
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

    Private _dtInsertDate As System.Nullable(Of Date)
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

    Private _szLastUpdateID As String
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

    Private _dtLastUpdateDate As System.Nullable(Of Date)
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

    Private _iConcurrencyID As System.Nullable(Of Short)
    ''' <summary>
    ''' This column has no IsVersion flag. With no version column on the entity, LINQ to SQL
    ''' compares each mapped column's original value in the UPDATE and DELETE WHERE clause, this one
    ''' included.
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

    Private _dtSecondaryAssignmentExpDate As System.Nullable(Of Date)
    <Column(Storage:="_dtSecondaryAssignmentExpDate", DbType:="DateTime")> _
    Public Property dtSecondaryAssignmentExpDate() As System.Nullable(Of Date)
        Get
            Return Me._dtSecondaryAssignmentExpDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtSecondaryAssignmentExpDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtSecondaryAssignmentExpDate = value
                Me.SendPropertyChanged("dtSecondaryAssignmentExpDate")
            End If
        End Set
    End Property

    Private _dtSecondaryAssignmentPreviousExpDate As System.Nullable(Of Date)
    <Column(Storage:="_dtSecondaryAssignmentPreviousExpDate", DbType:="DateTime")> _
    Public Property dtSecondaryAssignmentPreviousExpDate() As System.Nullable(Of Date)
        Get
            Return Me._dtSecondaryAssignmentPreviousExpDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtSecondaryAssignmentPreviousExpDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtSecondaryAssignmentPreviousExpDate = value
                Me.SendPropertyChanged("dtSecondaryAssignmentPreviousExpDate")
            End If
        End Set
    End Property

    Private _bytSkipPal As System.Nullable(Of Byte)
    <Column(Storage:="_bytSkipPal", DbType:="TinyInt")> _
    Public Property bytSkipPal() As System.Nullable(Of Byte)
        Get
            Return Me._bytSkipPal
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytSkipPal.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytSkipPal = value
                Me.SendPropertyChanged("bytSkipPal")
            End If
        End Set
    End Property

    Private _bytSecondaryRejectedCleared As System.Nullable(Of Byte)
    <Column(Storage:="_bytSecondaryRejectedCleared", DbType:="TinyInt")> _
    Public Property bytSecondaryRejectedCleared() As System.Nullable(Of Byte)
        Get
            Return Me._bytSecondaryRejectedCleared
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytSecondaryRejectedCleared.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytSecondaryRejectedCleared = value
                Me.SendPropertyChanged("bytSecondaryRejectedCleared")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The context subscribes to both events. PropertyChanging lets it snapshot original values
    ''' before the first edit, and those originals feed the concurrency check on submit.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' The order matters: this must run before the backing field is assigned. Otherwise a tracker
    ''' that copies the entity on this event would record the new value as the original.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field of the event, and it is Nothing when
        ' no handler is attached. Checking it skips RaiseEvent when nobody listens.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A fresh args object is built per call because it carries the name of the property that
    ''' changed. Subclasses may override to add work after each change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
