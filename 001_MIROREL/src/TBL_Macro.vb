' Maps rows of dbo.tblMacros and dbo.ViewMacros to objects that the macro data context reads and
' writes through LINQ to SQL. In tblMacro_All each setter first compares the new value with the
' stored one and acts only when they differ: it calls its partial Changing hook, raises
' PropertyChanging, stores the field, raises PropertyChanged with the property name, then calls
' its Changed hook. The context loads and saves through the private fields named in each Storage
' setting, so materialising a row runs none of these setters. ViewMacro_All carries similar
' columns plus three name columns, but its setters only store the value and it has no key or
' events, so it serves as a read-only query result.
#Region "tblMacro"
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblMacros")>  _
Partial Public Class tblMacro_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One PropertyChangingEventArgs with an empty property name is reused for every change.
    ''' PropertyChanging handlers therefore cannot tell which property is about to change; only
    ''' PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the identity key. It stays 0 on a new object until the database assigns a
    ''' value on insert.
    ''' </summary>
    Private _lMacroID As Integer
    
    Private _lOCID As Integer
    
    ''' <summary>
    ''' Nullable fields map to columns that allow NULL. Nothing here is written as NULL, and a NULL
    ''' in the row is read back as Nothing.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As System.Nullable(Of Integer)
    
    Private _lCompanyID As System.Nullable(Of Integer)
    
    Private _lCompanyLocationID As System.Nullable(Of Integer)
    
    Private _lUsersID As System.Nullable(Of Integer)
    
    Private _lMacroTypeID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The column holds at most 50 characters. The setter accepts any length, so only the database
    ''' applies that limit.
    ''' </summary>
    Private _szMacroName As String
    
    Private _szDescription As String
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Declared without IsVersion, so the mapping treats this as an ordinary SmallInt column rather
    ''' than a row version. No code in this class changes it on its own.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnlMacroIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnlMacroIDChanged()
    End Sub
    Partial Private Sub OnlOCIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnlOCIDChanged()
    End Sub
    Partial Private Sub OnlORIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlORIDChanged()
    End Sub
    Partial Private Sub OnlOLIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlOLIDChanged()
    End Sub
    Partial Private Sub OnlCompanyIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlCompanyIDChanged()
    End Sub
    Partial Private Sub OnlCompanyLocationIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlCompanyLocationIDChanged()
    End Sub
    Partial Private Sub OnlUsersIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlUsersIDChanged()
    End Sub
    Partial Private Sub OnlMacroTypeIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlMacroTypeIDChanged()
    End Sub
    Partial Private Sub OnszMacroNameChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnszMacroNameChanged()
    End Sub
    Partial Private Sub OnszDescriptionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnszDescriptionChanged()
    End Sub
    Partial Private Sub OndtLastSyncDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastSyncDateChanged()
    End Sub
    Partial Private Sub OnszInsertIDChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnszInsertIDChanged()
    End Sub
    Partial Private Sub OndtInsertDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtInsertDateChanged()
    End Sub
    Partial Private Sub OnszLastUpdateIDChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnszLastUpdateIDChanged()
    End Sub
    Partial Private Sub OndtLastUpdateDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastUpdateDateChanged()
    End Sub
    Partial Private Sub OniConcurrencyIDChanging(ByVal value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OniConcurrencyIDChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' Runs both when callers create a new row object and when the context materialises a loaded
    ''' row, so OnCreated fires in both cases.
    ''' </summary>
    Public Sub New()
        MyBase.New
        OnCreated
    End Sub
    
    ''' <summary>
    ''' Primary key filled by the IDENTITY column. With AutoSync OnInsert, once SubmitChanges
    ''' inserts the row, the context reads the new identity back and writes it into _lMacroID
    ''' through the Storage field. The setter below and its events are skipped in that step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMacroID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lMacroID() As Integer
        Get
            Return Me._lMacroID
        End Get
        Set
            ' Assigning the value already held does nothing. For example, setting 7 when _lMacroID
            ' is already 7 raises no events and calls no hooks, so the context does not mark the
            ' object as changed.
            If ((Me._lMacroID = value)  _
                        = false) Then
                ' The Changing hook runs first. An implementation can still see the old field
                ' value alongside the incoming one, and can throw to stop the change before any
                ' event fires.
                Me.OnlMacroIDChanging(value)
                ' PropertyChanging must be raised before the field is overwritten. The context's
                ' change tracker copies the object's original values when it first hears this
                ' event; raising it after the assignment would record the new value as the
                ' original.
                Me.SendPropertyChanging
                Me._lMacroID = value
                ' PropertyChanged names the property, so bindings can refresh just this column.
                ' The Changed hook comes last, when the new value is already visible.
                Me.SendPropertyChanged("lMacroID")
                Me.OnlMacroIDChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A non-nullable column mapped to a plain Integer, so a new object holds 0 here until a value
    ''' is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.OnlOCIDChanging(value)
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
                Me.OnlOCIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing as different from any
            ' number. Changing Nothing to 0 fires the events, while assigning Nothing over Nothing
            ' does not.
            If (Me._lORID.Equals(value) = false) Then
                Me.OnlORIDChanging(value)
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
                Me.OnlORIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (Me._lOLID.Equals(value) = false) Then
                Me.OnlOLIDChanging(value)
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
                Me.OnlOLIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set
            If (Me._lCompanyID.Equals(value) = false) Then
                Me.OnlCompanyIDChanging(value)
                Me.SendPropertyChanging
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
                Me.OnlCompanyIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If (Me._lCompanyLocationID.Equals(value) = false) Then
                Me.OnlCompanyLocationIDChanging(value)
                Me.SendPropertyChanging
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
                Me.OnlCompanyLocationIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set
            If (Me._lUsersID.Equals(value) = false) Then
                Me.OnlUsersIDChanging(value)
                Me.SendPropertyChanging
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
                Me.OnlUsersIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMacroTypeID", DbType:="Int")>  _
    Public Property lMacroTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lMacroTypeID
        End Get
        Set
            If (Me._lMacroTypeID.Equals(value) = false) Then
                Me.OnlMacroTypeIDChanging(value)
                Me.SendPropertyChanging
                Me._lMacroTypeID = value
                Me.SendPropertyChanged("lMacroTypeID")
                Me.OnlMacroTypeIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMacroName", DbType:="VarChar(50)")>  _
    Public Property szMacroName() As String
        Get
            Return Me._szMacroName
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Nothing to "" counts as a change, and so does "Mix" to "mix".
            If (String.Equals(Me._szMacroName, value) = false) Then
                Me.OnszMacroNameChanging(value)
                Me.SendPropertyChanging
                Me._szMacroName = value
                Me.SendPropertyChanged("szMacroName")
                Me.OnszMacroNameChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is NOT NULL and marked CanBeNull False, but the setter still accepts Nothing. A
    ''' value has to be assigned before the row is submitted, or the database rejects it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDescription", DbType:="VarChar(1024) NOT NULL", CanBeNull:=false)>  _
    Public Property szDescription() As String
        Get
            Return Me._szDescription
        End Get
        Set
            If (String.Equals(Me._szDescription, value) = false) Then
                Me.OnszDescriptionChanging(value)
                Me.SendPropertyChanging
                Me._szDescription = value
                Me.SendPropertyChanged("szDescription")
                Me.OnszDescriptionChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' Nullable(Of Date).Equals compares the underlying DateTime by ticks alone. Two dates
            ' that differ only in Kind count as equal and raise no events.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.OndtLastSyncDateChanging(value)
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
                Me.OndtLastSyncDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.OnszInsertIDChanging(value)
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
                Me.OnszInsertIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.OndtInsertDateChanging(value)
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
                Me.OndtInsertDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.OnszLastUpdateIDChanging(value)
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
                Me.OnszLastUpdateIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.OndtLastUpdateDateChanging(value)
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
                Me.OndtLastUpdateDateChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Short matches SmallInt, so values run from -32768 to 32767, and Nothing stores NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.OniConcurrencyIDChanging(value)
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
                Me.OniConcurrencyIDChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised with the shared empty-name arguments just before a field changes. The data context
    ''' subscribes to it to track edits.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after a field changes, with that property's name, for bindings and other listeners.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field VB declares behind the PropertyChanging
    ''' event; when it is Nothing, no one is listening and nothing is raised. The method is
    ''' Overridable, so a subclass can intercept every change notice.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike SendPropertyChanging, this creates new arguments on every call because each call
    ''' carries a different property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region

#Region "ViewMacro"
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewMacros")>  _
Partial Public Class ViewMacro_All
    
    ''' <summary>
    ''' ViewMacro_All has no INotifyPropertyChanging, no key column and no events. The context
    ''' neither tracks edits to these objects nor can write them back; setting a property changes
    ''' only the object in memory.
    ''' </summary>
    Private _lMacroID As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As System.Nullable(Of Integer)
    
    Private _lCompanyID As System.Nullable(Of Integer)
    
    Private _lCompanyLocationID As System.Nullable(Of Integer)
    
    Private _lMacroTypeID As System.Nullable(Of Integer)
    
    Private _szMacroName As String
    
    Private _szDescription As String
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' szFullName, szLocationName and szMacroTypeName have no counterpart in tblMacro_All; they
    ''' come only from the view's columns.
    ''' </summary>
    Private _szFullName As String
    
    Private _szLocationName As String
    
    Private _szMacroTypeName As String
    
    Private _lUsersID As System.Nullable(Of Integer)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    #End Region
    
    ''' <summary>
    ''' OnCreated runs for each object the context builds from a view row, as well as for objects
    ''' created in code.
    ''' </summary>
    Public Sub New()
        MyBase.New
        OnCreated
    End Sub
    
    ''' <summary>
    ''' An ordinary column here, without IsPrimaryKey or IsDbGenerated. Two view rows with the same
    ''' lMacroID therefore become separate objects rather than one cached identity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMacroID", DbType:="Int NOT NULL")>  _
    Public Property lMacroID() As Integer
        Get
            Return Me._lMacroID
        End Get
        Set
            ' The comparison only skips a redundant write; no hooks or events run either way.
            If ((Me._lMacroID = value)  _
                        = false) Then
                Me._lMacroID = value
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
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (Me._lOLID.Equals(value) = false) Then
                Me._lOLID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set
            If (Me._lCompanyID.Equals(value) = false) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If (Me._lCompanyLocationID.Equals(value) = false) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMacroTypeID", DbType:="Int")>  _
    Public Property lMacroTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lMacroTypeID
        End Get
        Set
            If (Me._lMacroTypeID.Equals(value) = false) Then
                Me._lMacroTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMacroName", DbType:="VarChar(50)")>  _
    Public Property szMacroName() As String
        Get
            Return Me._szMacroName
        End Get
        Set
            If (String.Equals(Me._szMacroName, value) = false) Then
                Me._szMacroName = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Declared NOT NULL in the view, but an object created in code starts with Nothing here until
    ''' it is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDescription", DbType:="VarChar(1024) NOT NULL", CanBeNull:=false)>  _
    Public Property szDescription() As String
        Get
            Return Me._szDescription
        End Get
        Set
            If (String.Equals(Me._szDescription, value) = false) Then
                Me._szDescription = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me._szInsertID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            If (String.Equals(Me._szFullName, value) = false) Then
                Me._szFullName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70)")>  _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The only name column marked NOT NULL; szFullName and szLocationName allow NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMacroTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szMacroTypeName() As String
        Get
            Return Me._szMacroTypeName
        End Get
        Set
            If (String.Equals(Me._szMacroTypeName, value) = false) Then
                Me._szMacroTypeName = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Declared last here but earlier in tblMacro_All. Property order does not affect mapping,
    ''' which goes by Storage and the property name.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set
            If (Me._lUsersID.Equals(value) = false) Then
                Me._lUsersID = value
            End If
        End Set
    End Property
End Class
#End Region
