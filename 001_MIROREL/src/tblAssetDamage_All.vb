' Maps each row of dbo.tblAssetDamage to an object carrying all sixteen mapped columns, keyed by
' the Char(36) sValidDamageTypeID; tblAssetDamage_List maps the same table with seven of these
' columns. Each setter runs the same sequence: no-op check, partial Changing hook,
' PropertyChanging, assignment, PropertyChanged, then the partial Changed hook, so that a tracking
' DataContext can copy the original values before any change. Loading writes the Storage fields
' directly and skips the setters. No column is marked IsVersion, so on update LINQ to SQL's
' default check compares the original value of every mapped column, and iConcurrency takes part in
' that check like any other column.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetDamage")>  _
Partial Public Class tblAssetDamage_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args object with an empty name serves every PropertyChanging event, which
    ''' avoids one allocation per change. Handlers cannot tell from it which property is changing;
    ''' PropertyChanged names the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sValidDamageTypeID As String

    Private _sAssignmentID As String
    ''' <summary>
    ''' The nullable fields match columns mapped without NOT NULL. Leaving one as Nothing writes
    ''' NULL on insert or update.
    ''' </summary>
    Private _iArchiveTypeID As Integer?

    Private _iAssetDamageType As Short?
    Private _szAssetDamageType As String

    Private _iAssetDamageLocation As Short?
    Private _szAssetDamageLocation As String

    Private _dtLastSyncDate As Date?

    Private _szInsertID As String
    Private _dtInsertDate As Date?
    Private _szLastUpdateID As String
    Private _dtLastUpdateID As Date?
    ''' <summary>
    ''' iConcurrency is a plain SmallInt. Nothing in this class sets or increments it, so its value
    ''' is only what callers assign or what was loaded.
    ''' </summary>
    Private _iConcurrency As Int16?

    ''' <summary>
    ''' lOCID and lOLID are non-nullable Integers for NOT NULL columns. A new object that never has
    ''' them assigned is inserted with 0, not NULL.
    ''' </summary>
    Private _lOCID As Integer
    Private _lORID As Integer?
    Private _lOLID As Integer


#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnsValidDamageTypeIDChanging(value As String)
    End Sub
    Partial Private Sub OnsValidDamageTypeIDChanged()
    End Sub
    Partial Private Sub OnsAssignmentIDChanging(value As String)
    End Sub
    Partial Private Sub OnsAssignmentIDChanged()
    End Sub
    Partial Private Sub OniArchiveTypeIDChanging(value As Integer?)
    End Sub
    Partial Private Sub OniArchiveTypeIDChanged()
    End Sub

    Partial Private Sub OniAssetDamageTypeChanging(value As Short?)
    End Sub

    Partial Private Sub OniAssetDamageTypeChanged()
    End Sub
    Partial Private Sub OnszAssetDamageTypeChanging(value As String)
    End Sub

    Partial Private Sub OnszAssetDamageTypeChanged()
    End Sub
    Partial Private Sub OniAssetDamageLocationChanging(value As Short?)
    End Sub

    Partial Private Sub OniAssetDamageLocationChanged()
    End Sub
    Partial Private Sub OnszAssetDamageLocationChanging(value As String)
    End Sub

    Partial Private Sub OnszAssetDamageLocationChanged()
    End Sub
    Partial Private Sub OndtLastSyncDateChanging(value As Date?)
    End Sub

    Partial Private Sub OndtLastSyncDateChanged()
    End Sub

    Partial Private Sub OnszInsertIDChanging(value As String)
    End Sub
    Partial Private Sub OnszInsertIDChanged()
    End Sub
    Partial Private Sub OndtInsertDateChanging(value As Date?)
    End Sub
    Partial Private Sub OndtInsertDateChanged()
    End Sub
    Partial Private Sub OnszLastUpdateIDChanging(value As String)
    End Sub
    Partial Private Sub OnszLastUpdateIDChanged()
    End Sub
    Partial Private Sub OndtLastUpdateIDChanging(value As Date?)
    End Sub
    Partial Private Sub OndtLastUpdateIDChanged()
    End Sub
    Partial Private Sub OniConcurrencyChanging(value As Int16?)
    End Sub
    Partial Private Sub OniConcurrencyChanged()
    End Sub


    Partial Private Sub OnlOCIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlOCIDChanged()
    End Sub
    Partial Private Sub OnlORIDChanging(value As Integer?)
    End Sub
    Partial Private Sub OnlORIDChanged()
    End Sub
    Partial Private Sub OnlOLIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlOLIDChanged()
    End Sub
#End Region

    ''' <summary>
    ''' LINQ to SQL also calls this constructor when it materializes rows, so OnCreated runs for
    ''' loaded objects as well as for new ones. OnCreated has no effect unless another part of the
    ''' partial class supplies a body.
    ''' </summary>
    Public Sub New()
        MyBase.New
        OnCreated
    End Sub

    ''' <summary>
    ''' Char(36) is fixed width: a key shorter than 36 characters, such as "AB", is read back padded
    ''' with 34 spaces. The key identifies the tracked object, and LINQ to SQL rejects a change to
    ''' it on a tracked object when SubmitChanges runs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sValidDamageTypeID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sValidDamageTypeID() As String
        Get
            Return Me._sValidDamageTypeID
        End Get
        Set
            ' String.Equals compares ordinally and accepts Nothing on either side. Reassigning the
            ' same text raises nothing, while "" over Nothing, or "x" over "X", counts as a
            ' change.
            If (String.Equals(Me._sValidDamageTypeID, value) = false) Then
                Me.OnsValidDamageTypeIDChanging(value)
                Me.SendPropertyChanging
                Me._sValidDamageTypeID = value
                Me.SendPropertyChanged("sValidDamageTypeID")
                Me.OnsValidDamageTypeIDChanged
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column allows NULL, so Nothing is a valid value. Any non-null value is padded to 36
    ''' characters like the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.OnsAssignmentIDChanging(value)
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
                Me.OnsAssignmentIDChanged
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iArchiveTypeID", DbType:="Int")> _
    Public Property iArchiveTypeID() As Integer?
        Get
            Return Me._iArchiveTypeID
        End Get
        Set
            ' Nullable Equals counts two empty values as equal. Assigning Nothing when the field
            ' is already Nothing raises no events; assigning 3 over Nothing raises both.
            If (_iArchiveTypeID.Equals(value) = False) Then
                Me.OniArchiveTypeIDChanging(value)
                Me.SendPropertyChanging
                Me._iArchiveTypeID = value
                Me.SendPropertyChanged("iArchiveTypeID")
                Me.OniArchiveTypeIDChanged
            End If
        End Set
    End Property
    ''' <summary>
    ''' SmallInt maps to Short, so only -32768 to 32767 can reach this setter. A caller converting
    ''' an Integer such as 40000 with CShort gets an OverflowException before the setter runs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetDamageType", DbType:="SmallInt")> _
    Public Property iAssetDamageType() As Short?
        Get
            Return Me._iAssetDamageType
        End Get
        Set
            If (Me._iAssetDamageType.Equals(value) = False) Then
                Me.OniAssetDamageTypeChanging(value)
                Me.SendPropertyChanging
                Me._iAssetDamageType = value
                Me.SendPropertyChanged("iAssetDamageType")
                Me.OniAssetDamageTypeChanged
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter does not check length. A value longer than 50 characters is rejected by SQL
    ''' Server only when SubmitChanges sends it, and that whole submit then fails.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssetDamageType", DbType:="VarChar(50)")> _
    Public Property szAssetDamageType() As String
        Get
            Return Me._szAssetDamageType
        End Get
        Set
            If (String.Equals(Me._szAssetDamageType, value) = False) Then
                Me.OnszAssetDamageTypeChanging(value)
                Me.SendPropertyChanging
                Me._szAssetDamageType = value
                Me.SendPropertyChanged("szAssetDamageType")
                Me.OnszAssetDamageTypeChanged
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetDamageLocation", DbType:="SmallInt")> _
    Public Property iAssetDamageLocation() As Short?
        Get
            Return Me._iAssetDamageLocation
        End Get
        Set
            If (Me._iAssetDamageLocation.Equals(value) = False) Then
                Me.OniAssetDamageLocationChanging(value)
                Me.SendPropertyChanging
                Me._iAssetDamageLocation = value
                Me.SendPropertyChanged("iAssetDamageLocation")
                Me.OniAssetDamageLocationChanged
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssetDamageLocation", DbType:="VarChar(50)")> _
    Public Property szAssetDamageLocation() As String
        Get
            Return Me._szAssetDamageLocation
        End Get
        Set
            If (String.Equals(Me._szAssetDamageLocation, value) = False) Then
                Me.OnszAssetDamageLocationChanging(value)
                Me.SendPropertyChanging
                Me._szAssetDamageLocation = value
                Me.SendPropertyChanged("szAssetDamageLocation")
                Me.OnszAssetDamageLocationChanged
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server datetime accepts years from 1753 and rounds to steps of about 1/300 second.
    ''' Date.MinValue fails on submit, and 12:00:00.001 is read back as 12:00:00.000, which no
    ''' longer equals the original value under Equals.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Date?
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.OndtLastSyncDateChanging(value)
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
                Me.OndtLastSyncDateChanged
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    ''' <summary>
    ''' Nothing in this class fills this column on insert. If the caller leaves it as Nothing, the
    ''' row is written with NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Date?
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    ''' <summary>
    ''' Holds a date and time mapped to DateTime, like dtInsertDate, and follows the same range and
    ''' rounding rules.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateID", DbType:="DateTime")> _
    Public Property dtLastUpdateID() As Date?
        Get
            Return Me._dtLastUpdateID
        End Get
        Set
            If (Me._dtLastUpdateID.Equals(value) = false) Then
                Me.OndtLastUpdateIDChanging(value)
                Me.SendPropertyChanging
                Me._dtLastUpdateID = value
                Me.SendPropertyChanged("dtLastUpdateID")
                Me.OndtLastUpdateIDChanged
            End If
        End Set
    End Property
    ''' <summary>
    ''' Int16? is the same type as Short?. Like every other column, it is compared on update under
    ''' the default check because no member is marked IsVersion.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrency", DbType:="SmallInt")> _
    Public Property iConcurrency() As Int16?
        Get
            Return Me._iConcurrency
        End Get
        Set
            If (Me._iConcurrency.Equals(value) = False) Then
                Me.OniConcurrencyChanging(value)
                Me.SendPropertyChanging
                Me._iConcurrency = value
                Me.SendPropertyChanged("iConcurrency")
                Me.OniConcurrencyChanged
            End If
        End Set
    End Property

    ''' <summary>
    ''' The comparison is a direct Integer compare. Reassigning the current value, including 0 on a
    ''' new object, raises no events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value) = false) Then
                Me.OnlOCIDChanging(value)
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
                Me.OnlOCIDChanged
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unlike lOCID and lOLID, this column allows NULL. Nothing is stored and compared as an empty
    ''' Nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Integer?
        Get
            Return Me._lORID
        End Get
        Set
            If (Me._lORID.Equals(value) = false) Then
                Me.OnlORIDChanging(value)
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
                Me.OnlORIDChanged
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value) = false) Then
                Me.OnlOLIDChanging(value)
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
                Me.OnlOLIDChanged
            End If
        End Set
    End Property

    ''' <summary>
    ''' DataContext tracking subscribes here. Until it does, or until another handler is added,
    ''' setters change the field silently.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected Overridable lets a derived class change how change notification is raised. Every
    ''' setter calls this before it assigns the field.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event and stays Nothing while no
        ' handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each call creates new args that carry the property name, for example "lOCID", so listeners
    ''' can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
