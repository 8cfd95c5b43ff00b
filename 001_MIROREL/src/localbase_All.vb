' Defines LINQ to SQL entity classes for the tables dbo.tblWebFormItem and dbo.tblWebListBarGroup,
' each mapping one table row onto one object whose private fields are filled directly through the
' Storage names. Both classes implement INotifyPropertyChanging and INotifyPropertyChanged, so a
' DataContext tracking them can record an entity's original values at the moment it is about to
' change instead of keeping a copy of every entity it loads. Each property setter follows the same
' order: compare with the stored value, and only if different raise PropertyChanging, assign the
' field, then raise PropertyChanged with the property's name. The two classes share no state; each
' has its own shared changing-event argument and its own pair of raising methods.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Xml.Serialization
Imports System.ComponentModel

''' <summary>
''' One instance per row of dbo.tblWebFormItem, keyed by lWebFormItemID; lWebFormGroupID and
''' lWebFormItemTypeID are plain integer columns with no association declared to other entity
''' classes.
''' </summary>
<Table(Name:="dbo.tblWebFormItem")> _
Public Class tblWebFormItem_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single PropertyChangingEventArgs with an empty name is shared by every instance and every
    ''' property, so nothing is allocated per change; PropertyChanging handlers therefore learn that
    ''' the object is changing but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lWebFormItemID As Integer

    Private _lWebFormGroupID As Integer

    Private _lWebFormItemTypeID As Integer

    Private _szText As String

    Private _szKey As String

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
    ''' Sole primary key of the table; it is not marked IsDbGenerated, so the value set here before
    ''' insertion is the one written. Once the entity is tracked, LINQ to SQL refuses a change to
    ''' this identity member when changes are submitted.
    ''' </summary>
    <Column(Storage:="_lWebFormItemID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lWebFormItemID() As Integer
        Get
            Return Me._lWebFormItemID
        End Get
        Set(ByVal value As Integer)
            ' Plain integer compare: setting 7 over 7 does nothing and raises no events, so a
            ' listening tracker is never told of a change that did not happen.
            If ((Me._lWebFormItemID = value) _
                        = False) Then
                ' Raised before the field changes, so a listening DataContext can still see the
                ' old value and snapshot the entity; raising it after the assignment would lose
                ' the original.
                Me.SendPropertyChanging
                Me._lWebFormItemID = value
                ' Raised after the assignment with the exact property name, which listeners use to
                ' reread just this one property.
                Me.SendPropertyChanged("lWebFormItemID")
            End If
        End Set
    End Property

    <Column(Storage:="_lWebFormGroupID", DbType:="Int NOT NULL")> _
    Public Property lWebFormGroupID() As Integer
        Get
            Return Me._lWebFormGroupID
        End Get
        Set(ByVal value As Integer)
            ' Same compare-then-notify order as the key above; a DataContext snapshots the entity
            ' on the first such change and ignores the empty-name changing events that follow.
            If ((Me._lWebFormGroupID = value) _
                        = False) Then
                Me.SendPropertyChanging
                Me._lWebFormGroupID = value
                Me.SendPropertyChanged("lWebFormGroupID")
            End If
        End Set
    End Property

    <Column(Storage:="_lWebFormItemTypeID", DbType:="Int NOT NULL")> _
    Public Property lWebFormItemTypeID() As Integer
        Get
            Return Me._lWebFormItemTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lWebFormItemTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging
                Me._lWebFormItemTypeID = value
                Me.SendPropertyChanged("lWebFormItemTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False tells the mapping the column is NOT NULL, but the setter does not reject
    ''' Nothing, so callers must supply a value before inserting.
    ''' </summary>
    <Column(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szText() As String
        Get
            Return Me._szText
        End Get
        Set(ByVal value As String)
            ' Ordinal, case-sensitive, null-safe compare: changing "Name" to "name" raises both
            ' events, while Nothing to Nothing raises none.
            If (String.Equals(Me._szText, value) = false) Then
                Me.SendPropertyChanging
                Me._szText = value
                Me.SendPropertyChanged("szText")
            End If
        End Set
    End Property

    <Column(Storage:="_szKey", DbType:="VarChar(50)")> _
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szKey, value) = false) Then
                Me.SendPropertyChanging
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Short matches the SmallInt column, so the sequence ranges from -32768 to 32767.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
                        = false) Then
                Me.SendPropertyChanging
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
            ' Nullable(Of Date).Equals treats two NULLs as equal and compares dates by ticks only,
            ' so a value differing just in DateTimeKind counts as unchanged and raises no events.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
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
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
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
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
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
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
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
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No column in this class is marked IsVersion, so iConcurrencyID is read and written like any
    ''' other nullable column, and nothing here increments it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declaring these events makes Visual Basic generate the backing delegate fields
    ''' PropertyChangingEvent and PropertyChangedEvent that the raising methods below test.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a subclass can change how the pre-change notice is raised; every setter in
    ''' the class goes through this one method.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Raised only when a listener such as a tracking DataContext is attached, so an
            ' untracked entity pays nothing for the notification.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each setter calls this only after assigning its field, passing the property name as a
    ''' literal string; renaming a property without changing that string would send the old name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new PropertyChangedEventArgs is built only when someone is subscribed, because
            ' unlike the changing event it carries a property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' One instance per row of dbo.tblWebListBarGroup, keyed by lWebListBarGroupID, using the same
''' notify-before-and-after setter pattern as tblWebFormItem_All but with its own copies of the
''' event helpers.
''' </summary>
<Table(Name:="dbo.tblWebListBarGroup")> _
Public Class tblWebListBarGroup_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Distinct from the field of the same name in tblWebFormItem_All, since a shared field belongs
    ''' to its own class; both hold equivalent empty-name arguments.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lWebListBarGroupID As Integer

    Private _iSequence As Short

    Private _szText As String

    Private _szKey As String

    Private _sTextAlign As String

    Private _sItemAlign As String

    Private _szHeaderImage As String

    Private _szCollapsedIndicatorImage As String

    Private _szExpandedIndicatorImage As String

    Private _szTargetFrame As String

    Private _szTargetURL As String

    Private _boolExpanded As System.Nullable(Of Boolean)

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
    ''' Primary key, not database generated, so the caller assigns it before an insert.
    ''' </summary>
    <Column(Storage:="_lWebListBarGroupID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lWebListBarGroupID() As Integer
        Get
            Return Me._lWebListBarGroupID
        End Get
        Set(ByVal value As Integer)
            ' Writing the same key again raises nothing; a different key on a tracked entity is a
            ' change to its identity, which the data context rejects on submit.
            If ((Me._lWebListBarGroupID = value) _
                        = False) Then
                Me.SendPropertyChanging
                Me._lWebListBarGroupID = value
                Me.SendPropertyChanged("lWebListBarGroupID")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
                        = False) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szText() As String
        Get
            Return Me._szText
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szText, value) = false) Then
                Me.SendPropertyChanging
                Me._szText = value
                Me.SendPropertyChanged("szText")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike szKey on tblWebFormItem_All, which may be NULL, this key column is NOT NULL; the
    ''' setter still accepts Nothing, so a value must be supplied before insert.
    ''' </summary>
    <Column(Storage:="_szKey", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szKey, value) = false) Then
                Me.SendPropertyChanging
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property

    ''' <summary>
    ''' sTextAlign and sItemAlign are free text of up to 10 characters; nothing here restricts them
    ''' to particular alignment words.
    ''' </summary>
    <Column(Storage:="_sTextAlign", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)> _
    Public Property sTextAlign() As String
        Get
            Return Me._sTextAlign
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sTextAlign, value) = false) Then
                Me.SendPropertyChanging
                Me._sTextAlign = value
                Me.SendPropertyChanged("sTextAlign")
            End If
        End Set
    End Property

    <Column(Storage:="_sItemAlign", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)> _
    Public Property sItemAlign() As String
        Get
            Return Me._sItemAlign
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sItemAlign, value) = false) Then
                Me.SendPropertyChanging
                Me._sItemAlign = value
                Me.SendPropertyChanged("sItemAlign")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The image and target URL columns allow 256 characters, but no length is checked here; the
    ''' value is stored exactly as given.
    ''' </summary>
    <Column(Storage:="_szHeaderImage", DbType:="VarChar(256)")> _
    Public Property szHeaderImage() As String
        Get
            Return Me._szHeaderImage
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szHeaderImage, value) = false) Then
                Me.SendPropertyChanging
                Me._szHeaderImage = value
                Me.SendPropertyChanged("szHeaderImage")
            End If
        End Set
    End Property

    <Column(Storage:="_szCollapsedIndicatorImage", DbType:="VarChar(256)")> _
    Public Property szCollapsedIndicatorImage() As String
        Get
            Return Me._szCollapsedIndicatorImage
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCollapsedIndicatorImage, value) = false) Then
                Me.SendPropertyChanging
                Me._szCollapsedIndicatorImage = value
                Me.SendPropertyChanged("szCollapsedIndicatorImage")
            End If
        End Set
    End Property

    <Column(Storage:="_szExpandedIndicatorImage", DbType:="VarChar(256)")> _
    Public Property szExpandedIndicatorImage() As String
        Get
            Return Me._szExpandedIndicatorImage
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szExpandedIndicatorImage, value) = false) Then
                Me.SendPropertyChanging
                Me._szExpandedIndicatorImage = value
                Me.SendPropertyChanged("szExpandedIndicatorImage")
            End If
        End Set
    End Property

    <Column(Storage:="_szTargetFrame", DbType:="VarChar(50)")> _
    Public Property szTargetFrame() As String
        Get
            Return Me._szTargetFrame
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szTargetFrame, value) = false) Then
                Me.SendPropertyChanging
                Me._szTargetFrame = value
                Me.SendPropertyChanged("szTargetFrame")
            End If
        End Set
    End Property

    <Column(Storage:="_szTargetURL", DbType:="VarChar(256)")> _
    Public Property szTargetURL() As String
        Get
            Return Me._szTargetURL
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szTargetURL, value) = false) Then
                Me.SendPropertyChanging
                Me._szTargetURL = value
                Me.SendPropertyChanged("szTargetURL")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable Boolean from a Bit column has three states: True, False, and Nothing for NULL,
    ''' which callers must handle separately from False.
    ''' </summary>
    <Column(Storage:="_boolExpanded", DbType:="Bit")> _
    Public Property boolExpanded() As System.Nullable(Of Boolean)
        Get
            Return Me._boolExpanded
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Nothing to False counts as a change and raises both events, while Nothing to Nothing
            ' does not.
            If (Me._boolExpanded.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._boolExpanded = value
                Me.SendPropertyChanged("boolExpanded")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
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
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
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
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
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
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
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
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As in tblWebFormItem_All, there is no IsVersion mark, so this is an ordinary nullable
    ''' column.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Behaves like the method of this name in tblWebFormItem_All, but raises with this class's own
    ''' shared empty-name arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Fires after each setter assigns its field; listeners receive this instance as sender and the
    ''' property name exactly as written in the setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
