' Maps rows of dbo.tblAsset onto two LINQ to SQL entity classes, each covering a different set of
' its columns under the same sAssetID key, and declares a DataContext that opens the database
' connection and hands out typed tables for querying. Every mapped property setter compares the
' incoming value with the stored one and, only when they differ, raises PropertyChanging before
' the write and PropertyChanged after it. The DataContext's change tracker relies on that order to
' capture original values and mark rows modified for SubmitChanges. Column names, database types
' and keys come from the attributes, read through a mapping source shared by all context
' instances.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Entity for dbo.tblAsset exposing ownership ids, assignment, type, vehicle description fields and
''' lot disposition; a context materialises one instance per distinct sAssetID it reads.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAsset")>  _
Public Class tblAsset_Asset
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing field for the primary key; ColumnAttribute Storage points here, so LINQ to SQL
    ''' writes loaded values straight into it without running the setter or raising events.
    ''' </summary>
    Private _sAssetID As String
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _sAssignmentID As String
    
    ''' <summary>
    ''' Nullable because the Int column allows NULL; a database NULL loads as Nothing rather than 0.
    ''' </summary>
    Private _lAssetTypeID As System.Nullable(Of Integer)
    
    Private _szVIN As String
    
    Private _szMake As String
    
    Private _szModel As String
    
    Private _szModelNumber As String
    
    Private _iAssetYear As System.Nullable(Of Integer)
    
    Private _lLotDispositionStatus As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' One shared instance reused for every PropertyChanging call, so no allocation happens per
    ''' change; its empty name means listeners are told a change is coming but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' IsPrimaryKey makes this the identity LINQ to SQL uses for its identity cache and for the
    ''' WHERE clause of updates and deletes. Changing it on an attached entity alters the key the
    ''' tracker sees.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally:
            ' Nothing against Nothing counts as equal and raises nothing, while "ab" against "AB"
            ' differs and raises both events.
            If (String.Equals(Me._sAssetID, value) = false) Then
                ' Raised before the assignment so the change tracker can snapshot the old value;
                ' swapping it with the next line would record the new value as the original.
                Me.SendPropertyChanging
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' A plain integer compare: setting lOCID to 5 when it already holds 5 skips both
            ' events, so the row is not marked modified and SubmitChanges issues no update for it.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssetTypeID", DbType:="Int")>  _
    Public Property lAssetTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssetTypeID
        End Get
        Set
            ' Nullable(Of Integer).Equals treats two Nothing values as equal and Nothing against
            ' any number as different, so clearing a set value, or setting a cleared one, raises
            ' both events.
            If (Me._lAssetTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lAssetTypeID = value
                Me.SendPropertyChanged("lAssetTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")>  _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set
            If (String.Equals(Me._szVIN, value) = false) Then
                Me.SendPropertyChanging
                Me._szVIN = value
                Me.SendPropertyChanged("szVIN")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMake", DbType:="VarChar(50)")>  _
    Public Property szMake() As String
        Get
            Return Me._szMake
        End Get
        Set
            If (String.Equals(Me._szMake, value) = false) Then
                Me.SendPropertyChanging
                Me._szMake = value
                Me.SendPropertyChanged("szMake")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModel", DbType:="VarChar(50)")>  _
    Public Property szModel() As String
        Get
            Return Me._szModel
        End Get
        Set
            If (String.Equals(Me._szModel, value) = false) Then
                Me.SendPropertyChanging
                Me._szModel = value
                Me.SendPropertyChanged("szModel")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModelNumber", DbType:="VarChar(50)")>  _
    Public Property szModelNumber() As String
        Get
            Return Me._szModelNumber
        End Get
        Set
            If (String.Equals(Me._szModelNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szModelNumber = value
                Me.SendPropertyChanged("szModelNumber")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetYear", DbType:="Int")>  _
    Public Property iAssetYear() As System.Nullable(Of Integer)
        Get
            Return Me._iAssetYear
        End Get
        Set
            If (Me._iAssetYear.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iAssetYear = value
                Me.SendPropertyChanged("iAssetYear")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotDispositionStatus", DbType:="Int")>  _
    Public Property lLotDispositionStatus() As System.Nullable(Of Integer)
        Get
            Return Me._lLotDispositionStatus
        End Get
        Set
            If (Me._lLotDispositionStatus.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lLotDispositionStatus = value
                Me.SendPropertyChanged("lLotDispositionStatus")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Overridable so a subclass can add behaviour; the event is raised only when at least one
    ''' handler is attached, which is how an attached DataContext learns an entity is about to
    ''' change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds a new PropertyChangedEventArgs on each call carrying the property name passed by the
    ''' setter, so bound listeners can refresh just that member.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Second entity over the same dbo.tblAsset table, with only the key, assignment, VIN, primary flag
''' and the two id columns. Rows loaded through it are tracked separately from tblAsset_Asset
''' instances even when they share a key.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAsset")>  _
Public Class tblAsset_VIN
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _sAssetID As String
    
    Private _sAssignmentID As String
    
    Private _szVIN As String
    
    ''' <summary>
    ''' TinyInt maps to Byte, so the value ranges from 0 to 255, with Nothing standing for a
    ''' database NULL.
    ''' </summary>
    Private _bytPrimary As System.Nullable(Of Byte)
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Same key mapping as in tblAsset_Asset, so both classes identify and update rows of the table
    ''' by sAssetID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            If (String.Equals(Me._sAssetID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")>  _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set
            If (String.Equals(Me._szVIN, value) = false) Then
                Me.SendPropertyChanging
                Me._szVIN = value
                Me.SendPropertyChanged("szVIN")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPrimary", DbType:="TinyInt")>  _
    Public Property bytPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._bytPrimary
        End Get
        Set
            ' Compares Nullable(Of Byte) by value: 1 against 1 raises nothing, while Nothing
            ' against 0 counts as a change.
            If (Me._bytPrimary.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytPrimary = value
                Me.SendPropertyChanged("bytPrimary")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' DataContext bound to the named database; it tracks the entities it loads and writes their
''' changes back when SubmitChanges is called.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class AssetCondition_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Built once and shared by every instance created through the constructors that omit a mapping
    ''' source, so attribute metadata is reflected and cached a single time rather than per context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
    
    ''' <summary>
    ''' Uses the connection string from the application's default settings, so changing that setting
    ''' redirects every context created this way.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Takes an existing connection instead of a string; the caller supplies and manages that
    ''' connection object.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The mappingSource parameter shadows the shared field, so a caller can replace the attribute
    ''' mapping, for example with an external mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' GetTable returns a queryable table of tblAssetCondition_All rows tied to this context;
    ''' queries against it run only when enumerated.
    ''' </summary>
    Public ReadOnly Property tblAssetCondition_Alls() As System.Data.Linq.Table(Of tblAssetCondition_All)
        Get
            Return Me.GetTable(Of tblAssetCondition_All)
        End Get
    End Property
    
    ''' <summary>
    ''' Same pattern for tblAssetCondition_Count; each access calls GetTable, and objects loaded
    ''' through it stay tracked by this context until it is disposed.
    ''' </summary>
    Public ReadOnly Property tblAssetCondition_Counts() As System.Data.Linq.Table(Of tblAssetCondition_Count)
        Get
            Return Me.GetTable(Of tblAssetCondition_Count)
        End Get
    End Property
End Class
