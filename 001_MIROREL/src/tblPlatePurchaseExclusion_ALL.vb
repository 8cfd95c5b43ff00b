' Provides a LINQ to SQL context with one table, dbo.tblPlatePurchaseExclusion, and the entity
' class that maps its rows for both reading and writing. Rows are fetched through
' tblPlatePurchaseExclusion_ALLs. Each setter tells the context that a change is coming by raising
' PropertyChanging before it writes the field and PropertyChanged after it. Changes are written
' back when SubmitChanges runs on the context instance that loaded the row. The primary key
' szPlatePurchaseExclusion identifies a row both for identity caching and in the WHERE clause of
' updates and deletes.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' The database name in this attribute is used only when the connection string names no database.
''' The default constructor reads My.MySettings.Default.BrivaNoConnectionString.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class PlatePurchaseExclusion_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Every instance reuses this one attribute mapping model; the two-argument constructors take
    ''' the caller's model instead, because their parameter hides this field.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable returns the context's Table for this type; queries on it run when enumerated, and
    ''' InsertOnSubmit or DeleteOnSubmit on it queue work until SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblPlatePurchaseExclusion_ALLs() As System.Data.Linq.Table(Of tblPlatePurchaseExclusion_ALL)
        Get
            Return Me.GetTable(Of tblPlatePurchaseExclusion_ALL)()
        End Get
    End Property
End Class
''' <summary>
''' No member is marked IsVersion and none sets UpdateCheck, so by LINQ to SQL's default the
''' original value of each mapped column goes into the WHERE clause of an UPDATE or DELETE; if
''' another writer changed any column after the row was read, no row matches and SubmitChanges
''' raises ChangeConflictException.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPlatePurchaseExclusion")> _
Public Class tblPlatePurchaseExclusion_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so nothing is allocated per change; listeners learn only that this entity is about to
    ''' change, which is all the change tracker needs to copy its original values.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)


    Private _szPlatePurchaseExclusion As String

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lClientCompanyID As Integer

    Private _lCompanyLocationID As Integer

    Private _lDisable As Short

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
    ''' As the key, this value decides identity: two queries returning the same key on one context
    ''' yield the same object. LINQ to SQL rejects a changed key on a tracked entity when changes
    ''' are submitted, so it is set before InsertOnSubmit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPlatePurchaseExclusion", DbType:="VarChar(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property szPlatePurchaseExclusion() As String
        Get
            Return Me._szPlatePurchaseExclusion
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal: replacing "abc" with "ABC" raises both events and marks
            ' the row changed, even if the column's collation would treat the two as equal.
            If (String.Equals(Me._szPlatePurchaseExclusion, value) = False) Then
                ' The changing event must come before the field is written; LINQ to SQL copies the
                ' entity's original values when it hears it, and raising it afterwards would
                ' record the new value as the original, so the update would be missed.
                Me.SendPropertyChanging()
                Me._szPlatePurchaseExclusion = value
                Me.SendPropertyChanged("szPlatePurchaseExclusion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held raises no event, so the entity is not marked
            ' modified and no UPDATE is sent for it.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats Nothing as equal only to Nothing: setting 0 over Nothing
            ' counts as a change and is written back as 0, not NULL.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")> _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLocationID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDisable", DbType:="Bit NOT NULL")> _
    Public Property lDisable() As Short
        Get
            Return Me._lDisable
        End Get
        Set(ByVal value As Short)
            If ((Me._lDisable = value) = False) Then
                Me.SendPropertyChanging()
                Me._lDisable = value
                Me.SendPropertyChanged("lDisable")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL datetime keeps about a three-hundredth of a second, so a Date with finer ticks is
    ''' rounded when stored, and a reloaded value can differ slightly from what was assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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

    ''' <summary>
    ''' The insert and last-update columns are plain mapped values: this class fills none of them,
    ''' and they are written exactly as assigned, with Nothing becoming NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
    ''' Nothing here increments this value; under the default update check it is compared like every
    ''' other column when an update or delete is sent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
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
    ''' LINQ to SQL subscribes to this event when it starts tracking the entity; because the class
    ''' offers it, the tracker copies original values only for rows about to change instead of for
    ''' every loaded row.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A derived entity can override this, but the override must still raise the event, or changes
    ''' to that entity are no longer tracked.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field VB creates for the event, and it is Nothing
        ' while no handler is attached.
        If Not (PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If Not (PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


End Class
