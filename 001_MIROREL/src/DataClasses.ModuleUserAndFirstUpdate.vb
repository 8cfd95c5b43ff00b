''' <summary>
''' Maps two SQL Server tables, the module-user access rows and the module-user rows, to LINQ to SQL
''' entity classes, and declares a DataContext that exposes a first-update table. Each entity keeps
''' one private field per column and reaches it through a property whose ColumnAttribute names that
''' field as Storage, so LINQ to SQL reads and writes the field directly when it materializes rows,
''' bypassing the setter. Every setter compares the new value with the stored one and, only on a
''' real change, raises PropertyChanging, stores the value, then raises PropertyChanged. An attached
''' DataContext relies on those events to learn which entities to write back on SubmitChanges.
''' Within each class, the one state shared across instances is a static event-args object.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleUserAccess")>  _
Public Class tblModuleUserAccess_All
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance is reused for every PropertyChanging raise in this class; its empty property
    ''' name tells listeners only that something on the entity is about to change, not which member,
    ''' which is all the LINQ to SQL change tracker needs to copy the original values before the
    ''' first edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Holds 0 on a new object until an insert is submitted; after that the database-generated
    ''' identity value is copied back into this field.
    ''' </summary>
    Private _lModuleUserAccessID As Integer

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable because the column allows NULL; the NOT NULL Int columns use plain Integer, so a
    ''' freshly constructed object holds 0 for them rather than Nothing.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lModuleUserID As Integer

    Private _lUserID As Integer

    ''' <summary>
    ''' Byte holds 0 to 255, the same range as the TinyInt column it maps to.
    ''' </summary>
    Private _bytDelete As Byte

    Private _dtLastSyncDate As System.Nullable(Of Date)

    ''' <summary>
    ''' The setter applies no length check against the VarChar(50) size of the column.
    ''' </summary>
    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable Short matches SmallInt; its column attribute carries no IsVersion or UpdateCheck
    ''' setting, so the mapping treats it as an ordinary column whatever its name suggests.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Leaves every field at its type default: 0 for Integer and Byte columns, Nothing for the
    ''' nullable values and strings.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsDbGenerated means the database supplies this value on insert, and AutoSync.OnInsert makes
    ''' LINQ to SQL read it back after SubmitChanges through the Storage field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserAccessID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lModuleUserAccessID() As Integer
        Get
            Return Me._lModuleUserAccessID
        End Get
        Set
            ' Plain value comparison; assigning the number already stored raises no events, so a
            ' repeated assignment never marks the entity as modified.
            If ((Me._lModuleUserAccessID = Value)  _
                        = false) Then
                ' PropertyChanging has to fire before the assignment so a tracker can still
                ' capture the old value; swapping these two lines would let it record the new
                ' value as the original.
                Me.SendPropertyChanging
                Me._lModuleUserAccessID = Value
                ' The literal must match the property name exactly, because PropertyChanged
                ' listeners such as data bindings use it to decide which member to refresh.
                Me.SendPropertyChanged("lModuleUserAccessID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = Value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a number as
            ' different: Nothing to Nothing raises no events, while Nothing to 5 or 5 to Nothing
            ' raises both.
            If (Me._lORID.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = Value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = Value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserID", DbType:="Int NOT NULL")>  _
    Public Property lModuleUserID() As Integer
        Get
            Return Me._lModuleUserID
        End Get
        Set
            If ((Me._lModuleUserID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleUserID = Value
                Me.SendPropertyChanged("lModuleUserID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")>  _
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set
            If ((Me._lUserID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lUserID = Value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDelete", DbType:="TinyInt NOT NULL")>  _
    Public Property bytDelete() As Byte
        Get
            Return Me._bytDelete
        End Get
        Set
            If ((Me._bytDelete = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytDelete = Value
                Me.SendPropertyChanged("bytDelete")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same change test as the other nullable columns; Date equality compares the full value
    ''' including time of day, so the same day with another time counts as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = Value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively, so Nothing versus an empty string, or "abc" versus "ABC", both
            ' count as a change and raise both events.
            If (String.Equals(Me._szInsertID, Value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = Value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = Value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, Value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = Value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = Value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            ' A Short change from Nothing to 0 raises events, since Nothing and 0 are unequal for
            ' a nullable.
            If (Me._iConcurrencyID.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = Value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared with an Implements clause so that handlers attached through the
    ''' INotifyPropertyChanging interface receive the events raised by SendPropertyChanging.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Bound to INotifyPropertyChanged the same way, so interface listeners get every raise from
    ''' SendPropertyChanged.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add work before each change; it raises nothing when no
    ''' handler is attached, as for an object no context tracks and no binding observes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event,
        ' so this test skips the raise when no one has subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this builds a new event-args object per call because each one
    ''' carries the name of the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class


''' <summary>
''' Entity for module-user rows, built on the same field-plus-notifying-property pattern as the
''' access class; the access rows carry a matching lModuleUserID column, but no association
''' attribute links the two classes, so queries must join them explicitly.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleUser")>  _
Public Class tblModuleUser_All
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A separate static instance from the access class's own, used the same way for every
    ''' PropertyChanging raise here.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _lModuleUserID As Integer

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lModuleID As Integer

    ''' <summary>
    ''' Int NOT NULL count; nothing in its setter limits the range, so negative values pass through
    ''' to the database as given.
    ''' </summary>
    Private _lTotalUsers As Integer

    ''' <summary>
    ''' Byte matching a TinyInt column, so only 0 to 255 fit; a new object starts at 0.
    ''' </summary>
    Private _bytActivated As Byte

    Private _dtActivationDate As System.Nullable(Of Date)

    Private _dtRenewalDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Plain Integer for an Int NOT NULL column; the setter imposes no allowed set of values.
    ''' </summary>
    Private _lBillingCycle As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Nullable because its Int column allows NULL; a new object holds Nothing here.
    ''' </summary>
    Private _lModuleCompanyTypeID As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Database-generated identity and primary key; after an insert is submitted the generated
    ''' value is synced back into the storage field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lModuleUserID() As Integer
        Get
            Return Me._lModuleUserID
        End Get
        Set
            If ((Me._lModuleUserID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleUserID = Value
                Me.SendPropertyChanged("lModuleUserID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = Value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            If (Me._lORID.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = Value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = Value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set
            ' Integer comparison; reassigning the stored module number raises no events.
            If ((Me._lModuleID = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleID = Value
                Me.SendPropertyChanged("lModuleID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTotalUsers", DbType:="Int NOT NULL")>  _
    Public Property lTotalUsers() As Integer
        Get
            Return Me._lTotalUsers
        End Get
        Set
            ' A change from 10 to 12 raises PropertyChanging, stores 12, then raises
            ' PropertyChanged with "lTotalUsers"; assigning 12 again does nothing.
            If ((Me._lTotalUsers = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lTotalUsers = Value
                Me.SendPropertyChanged("lTotalUsers")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytActivated", DbType:="TinyInt NOT NULL")>  _
    Public Property bytActivated() As Byte
        Get
            Return Me._bytActivated
        End Get
        Set
            If ((Me._bytActivated = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytActivated = Value
                Me.SendPropertyChanged("bytActivated")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtActivationDate", DbType:="DateTime")>  _
    Public Property dtActivationDate() As System.Nullable(Of Date)
        Get
            Return Me._dtActivationDate
        End Get
        Set
            ' Nullable Date comparison: Nothing to a date, a date to Nothing, or a different time
            ' on the same day all count as changes.
            If (Me._dtActivationDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtActivationDate = Value
                Me.SendPropertyChanged("dtActivationDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRenewalDate", DbType:="DateTime")>  _
    Public Property dtRenewalDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRenewalDate
        End Get
        Set
            If (Me._dtRenewalDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtRenewalDate = Value
                Me.SendPropertyChanged("dtRenewalDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillingCycle", DbType:="Int NOT NULL")>  _
    Public Property lBillingCycle() As Integer
        Get
            Return Me._lBillingCycle
        End Get
        Set
            If ((Me._lBillingCycle = Value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lBillingCycle = Value
                Me.SendPropertyChanged("lBillingCycle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = Value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' Ordinal, case-sensitive comparison that tolerates Nothing, as in the access class.
            If (String.Equals(Me._szInsertID, Value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = Value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = Value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, Value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = Value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = Value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            ' Same nullable Short change test as in the access class; Nothing and 0 are unequal.
            If (Me._iConcurrencyID.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = Value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleCompanyTypeID", DbType:="Int")>  _
    Public Property lModuleCompanyTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lModuleCompanyTypeID
        End Get
        Set
            ' Nothing to a value, or one value to another, raises both events; an equal value or
            ' Nothing to Nothing raises none.
            If (Me._lModuleCompanyTypeID.Equals(Value) = false) Then
                Me.SendPropertyChanging
                Me._lModuleCompanyTypeID = Value
                Me.SendPropertyChanged("lModuleCompanyTypeID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Reuses the class's shared empty-name event args, so every raise looks the same to listeners
    ''' regardless of which property is changing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates fresh event args carrying the property name, so listeners can tell which column
    ''' changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class


''' <summary>
''' The Database name on the attribute identifies the database this mapping describes; the
''' connection actually used is the one supplied to the constructor.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class FirstUpdate_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once and shared by each context created through the first three constructors, so the
    ''' attribute mapping metadata is reflected over once rather than for every instance.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource

    Public Sub New()
        ' Takes the connection string from the application's generated settings each time a
        ' context is created this way.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        ' Lets callers point the same shared mapping at another database by passing a connection
        ' string.
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        ' Works on a connection object the caller already holds, instead of building one from a
        ' string.
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field, so this overload uses the caller's
    ''' mapping rather than the shared attribute-based one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Same shadowing as the previous overload, combined with a connection object the caller
    ''' supplies.
    ''' </summary>
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblFirstUpdate_Alls() As Global.System.Data.Linq.Table(Of tblFirstUpdate_All)
        Get
            ' GetTable returns a queryable table; no SQL runs until the result is enumerated, and
            ' inserts or deletes queued through it reach the database only on SubmitChanges.
            Return Me.GetTable(Of tblFirstUpdate_All)
        End Get
    End Property
End Class
