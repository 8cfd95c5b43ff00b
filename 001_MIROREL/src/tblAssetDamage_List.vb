' Maps dbo.tblAssetDamage a second time using only seven of the sixteen columns that
' tblAssetDamage_All maps: the same key, sAssignmentID, iArchiveTypeID and the four damage type
' and location fields. Setters follow the same hook and notification sequence as the other entity
' classes, and loading fills the Storage fields without calling them. Because this is a separate
' entity type, a row loaded through this class and through tblAssetDamage_All becomes two separate
' objects, and neither sees the other's unsaved changes.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetDamage")> _
Partial Public Class tblAssetDamage_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args object with an empty name is reused for every PropertyChanging event.
    ''' Only PropertyChanged identifies the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' These seven fields are the only columns this class reads or writes. Under the default update
    ''' check, only these columns are compared, so a concurrent change to any other column of the
    ''' row goes undetected when this class updates it.
    ''' </summary>
    Private _sValidDamageTypeID As String

    Private _sAssignmentID As String
    Private _iArchiveTypeID As Integer?

    Private _iAssetDamageType As Short?
    Private _szAssetDamageType As String

    Private _iAssetDamageLocation As Short?
    Private _szAssetDamageLocation As String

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

#End Region

    ''' <summary>
    ''' LINQ to SQL also runs this constructor for loaded rows. An insert through this class sends
    ''' only its seven columns, so lOCID and lOLID, which tblAssetDamage_All maps as NOT NULL, must
    ''' get values from the database or the insert fails.
    ''' </summary>
    Public Sub New()
        MyBase.New
        OnCreated
    End Sub

    ''' <summary>
    ''' The key is Char(36), so a shorter value such as "AB" is read back padded to 36 characters.
    ''' LINQ to SQL rejects a changed key on a tracked object at SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sValidDamageTypeID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sValidDamageTypeID() As String
        Get
            Return Me._sValidDamageTypeID
        End Get
        Set
            ' String.Equals is ordinal and accepts Nothing. Assigning identical text is a no-op,
            ' but "" over Nothing raises both events.
            If (String.Equals(Me._sValidDamageTypeID, value) = false) Then
                Me.OnsValidDamageTypeIDChanging(value)
                Me.SendPropertyChanging
                Me._sValidDamageTypeID = value
                Me.SendPropertyChanged("sValidDamageTypeID")
                Me.OnsValidDamageTypeIDChanged
            End If
        End Set
    End Property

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
            ' Nullable Equals treats Nothing and Nothing as equal, so no events fire. Setting 3
            ' over Nothing fires both events.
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
    ''' SmallInt maps to Short, so values outside -32768 to 32767 fail in the caller's conversion,
    ''' not here.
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
    ''' No length check is made. Text over 50 characters fails only when SubmitChanges sends it to
    ''' SQL Server.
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


    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called by every setter before the field is assigned, so a tracking DataContext can copy the
    ''' original values first.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event and stays Nothing until a
        ' handler subscribes.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds new args on each call so the property name, for example "szAssetDamageType", reaches
    ''' listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
