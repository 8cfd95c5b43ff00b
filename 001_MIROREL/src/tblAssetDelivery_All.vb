''' <summary>
''' Maps rows of dbo.tblAssetDelivery for LINQ to SQL in two shapes: tblAssetDelivery_All covers
''' every column here, while tblAssetDelivery_Complete covers only the key, the two integer ids,
''' sAssetID and dtADFormComplete. Every setter follows one order: compare with the stored value,
''' raise PropertyChanging, write the backing field, then raise PropertyChanged with the property's
''' name. A tracking DataContext answers PropertyChanging by copying the entity's current values as
''' its originals. The equality check keeps an unchanged value from raising either event.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetDelivery")> _
Public Class tblAssetDelivery_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance with an empty property name is reused for every PropertyChanging raise, so a
    ''' listener cannot tell from these args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing fields named by Storage in each ColumnAttribute; LINQ to SQL writes loaded values
    ''' straight into them, bypassing the setters, so materializing a row raises no events.
    ''' </summary>
    Private _sAssetDeliveryID As String

    ''' <summary>
    ''' Plain Integer with no Nullable wrapper: a new instance holds 0 until set, and that 0 is what
    ''' gets inserted.
    ''' </summary>
    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable fields mirror columns that allow NULL; Nothing here is sent as a database NULL on
    ''' submit.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssetID As String

    Private _dtADFormComplete As System.Nullable(Of Date)

    Private _szADDeliveredToName As String

    Private _szADDeliveredToLocation As String

    Private _szADDeliveredToAddress1 As String

    Private _szADDeliveredToAddress2 As String

    Private _szADDeliveredToCity As String

    Private _lADDeliveredToStateID As System.Nullable(Of Integer)

    Private _szADDeliveredToZipcode As String

    Private _szADDeliveredToLongitude As String

    Private _szADDeliveredToLatitude As String

    Private _szADDeliveredToCounty As String

    Private _lADDeliveredToCountryID As System.Nullable(Of Integer)

    Private _szADDeliveredToContact As String

    Private _sADDeliveredToCountryCode As String

    Private _sADDeliveredToAreaCode As String

    Private _sADDeliveredToPhoneNumber As String

    Private _szADDeliveredToExtension As String

    Private _szADDeliveryNote As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _imgADDeliveredToSignature As System.Data.Linq.Binary

    Private _msrepl_tran_version As System.Guid

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Primary key: LINQ to SQL tracks identity by this value, so within one context two queries
    ''' returning the same key yield the same object. The column is fixed-width Char(36), so a
    ''' shorter value is read back padded with trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetDeliveryID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sAssetDeliveryID() As String
        Get
            Return Me._sAssetDeliveryID
        End Get
        Set
            ' The shared String.Equals overload accepts Nothing on either side: Nothing to Nothing
            ' counts as equal and raises nothing, while Nothing to "" counts as a change. The
            ' comparison is ordinal and case-sensitive, so changing "ab" to "AB" raises both
            ' events.
            If (String.Equals(Me._sAssetDeliveryID, value) = false) Then
                ' Must precede the assignment: the context copies the current values when it hears
                ' PropertyChanging, and if the field were already overwritten the copy would hold
                ' the new value and SubmitChanges would find nothing to update.
                Me.SendPropertyChanging
                Me._sAssetDeliveryID = value
                ' Raised after the write so handlers that read the property see the new value; the
                ' string must match the property name exactly for bound controls to refresh.
                Me.SendPropertyChanged("sAssetDeliveryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Plain value comparison; since a new instance starts at 0, assigning 0 to it raises
            ' no events.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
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
            ' Nullable Equals treats two Nothing values as equal but Nothing and 0 as different,
            ' so clearing a value with Nothing raises both events.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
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
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped with CanBeNull false, like the key, but it is not part of the identity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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

    ''' <summary>
    ''' SQL DateTime starts in the year 1753, so a Date earlier than that, such as Date.MinValue, is
    ''' accepted here but fails when the row is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtADFormComplete", DbType:="DateTime")>  _
    Public Property dtADFormComplete() As System.Nullable(Of Date)
        Get
            Return Me._dtADFormComplete
        End Get
        Set
            If (Me._dtADFormComplete.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtADFormComplete = value
                Me.SendPropertyChanged("dtADFormComplete")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does no length check, so a string longer than 50 characters is stored here and
    ''' only rejected by the database at submit time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToName", DbType:="VarChar(50)")>  _
    Public Property szADDeliveredToName() As String
        Get
            Return Me._szADDeliveredToName
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToName, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToName = value
                Me.SendPropertyChanged("szADDeliveredToName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToLocation", DbType:="VarChar(50)")>  _
    Public Property szADDeliveredToLocation() As String
        Get
            Return Me._szADDeliveredToLocation
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToLocation, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToLocation = value
                Me.SendPropertyChanged("szADDeliveredToLocation")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToAddress1", DbType:="VarChar(50)")>  _
    Public Property szADDeliveredToAddress1() As String
        Get
            Return Me._szADDeliveredToAddress1
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToAddress1, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToAddress1 = value
                Me.SendPropertyChanged("szADDeliveredToAddress1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToAddress2", DbType:="VarChar(50)")>  _
    Public Property szADDeliveredToAddress2() As String
        Get
            Return Me._szADDeliveredToAddress2
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToAddress2, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToAddress2 = value
                Me.SendPropertyChanged("szADDeliveredToAddress2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToCity", DbType:="VarChar(50)")>  _
    Public Property szADDeliveredToCity() As String
        Get
            Return Me._szADDeliveredToCity
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToCity, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToCity = value
                Me.SendPropertyChanged("szADDeliveredToCity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lADDeliveredToStateID", DbType:="Int")>  _
    Public Property lADDeliveredToStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lADDeliveredToStateID
        End Get
        Set
            If (Me._lADDeliveredToStateID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lADDeliveredToStateID = value
                Me.SendPropertyChanged("lADDeliveredToStateID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same rule at a 10-character limit: "12345-6789" fits exactly, and anything longer is left
    ''' for the database to reject.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToZipcode", DbType:="VarChar(10)")>  _
    Public Property szADDeliveredToZipcode() As String
        Get
            Return Me._szADDeliveredToZipcode
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToZipcode, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToZipcode = value
                Me.SendPropertyChanged("szADDeliveredToZipcode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Coordinates are kept as VarChar(20) text rather than numbers, so no range or format check
    ''' happens and "-97.5" versus "-97.50" counts as a change that raises both events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToLongitude", DbType:="VarChar(20)")>  _
    Public Property szADDeliveredToLongitude() As String
        Get
            Return Me._szADDeliveredToLongitude
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToLongitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToLongitude = value
                Me.SendPropertyChanged("szADDeliveredToLongitude")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToLatitude", DbType:="VarChar(20)")>  _
    Public Property szADDeliveredToLatitude() As String
        Get
            Return Me._szADDeliveredToLatitude
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToLatitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToLatitude = value
                Me.SendPropertyChanged("szADDeliveredToLatitude")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToCounty", DbType:="VarChar(50)")>  _
    Public Property szADDeliveredToCounty() As String
        Get
            Return Me._szADDeliveredToCounty
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToCounty, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToCounty = value
                Me.SendPropertyChanged("szADDeliveredToCounty")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lADDeliveredToCountryID", DbType:="Int")>  _
    Public Property lADDeliveredToCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lADDeliveredToCountryID
        End Get
        Set
            If (Me._lADDeliveredToCountryID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lADDeliveredToCountryID = value
                Me.SendPropertyChanged("lADDeliveredToCountryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToContact", DbType:="VarChar(50)")>  _
    Public Property szADDeliveredToContact() As String
        Get
            Return Me._szADDeliveredToContact
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToContact, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToContact = value
                Me.SendPropertyChanged("szADDeliveredToContact")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fixed width Char(3): "1" comes back as "1" followed by two spaces, and assigning the
    ''' unpadded "1" again is then seen as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sADDeliveredToCountryCode", DbType:="Char(3)")>  _
    Public Property sADDeliveredToCountryCode() As String
        Get
            Return Me._sADDeliveredToCountryCode
        End Get
        Set
            If (String.Equals(Me._sADDeliveredToCountryCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sADDeliveredToCountryCode = value
                Me.SendPropertyChanged("sADDeliveredToCountryCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sADDeliveredToAreaCode", DbType:="Char(3)")>  _
    Public Property sADDeliveredToAreaCode() As String
        Get
            Return Me._sADDeliveredToAreaCode
        End Get
        Set
            If (String.Equals(Me._sADDeliveredToAreaCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sADDeliveredToAreaCode = value
                Me.SendPropertyChanged("sADDeliveredToAreaCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(7) with the same padding rule; a value of more than seven characters is left for the
    ''' database to reject.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sADDeliveredToPhoneNumber", DbType:="Char(7)")>  _
    Public Property sADDeliveredToPhoneNumber() As String
        Get
            Return Me._sADDeliveredToPhoneNumber
        End Get
        Set
            If (String.Equals(Me._sADDeliveredToPhoneNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._sADDeliveredToPhoneNumber = value
                Me.SendPropertyChanged("sADDeliveredToPhoneNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveredToExtension", DbType:="VarChar(10)")>  _
    Public Property szADDeliveredToExtension() As String
        Get
            Return Me._szADDeliveredToExtension
        End Get
        Set
            If (String.Equals(Me._szADDeliveredToExtension, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveredToExtension = value
                Me.SendPropertyChanged("szADDeliveredToExtension")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The widest text column here; the 1024-character limit is likewise not checked in the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szADDeliveryNote", DbType:="VarChar(1024)")>  _
    Public Property szADDeliveryNote() As String
        Get
            Return Me._szADDeliveryNote
        End Get
        Set
            If (String.Equals(Me._szADDeliveryNote, value) = false) Then
                Me.SendPropertyChanging
                Me._szADDeliveryNote = value
                Me.SendPropertyChanged("szADDeliveryNote")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These insert and update columns carry no IsDbGenerated or AutoSync settings, so LINQ to SQL
    ''' sends whatever the caller assigned and reads no database default back.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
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
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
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
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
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
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not marked IsVersion, so LINQ to SQL neither increments it nor treats it specially. With no
    ''' version column, each mapped column except the signature is compared with its original value
    ''' in the UPDATE's WHERE clause, and a mismatch raises ChangeConflictException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this image column out of that WHERE clause, because SQL Server
    ''' cannot compare image values there; a concurrent change to this column alone is therefore not
    ''' detected.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_imgADDeliveredToSignature", DbType:="Image", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property imgADDeliveredToSignature() As System.Data.Linq.Binary
        Get
            Return Me._imgADDeliveredToSignature
        End Get
        Set
            ' Object.Equals returns True when both sides are Nothing and False when only one is;
            ' otherwise it uses Binary's own Equals, which compares the bytes.
            If (Object.Equals(Me._imgADDeliveredToSignature, value) = false) Then
                Me.SendPropertyChanging
                Me._imgADDeliveredToSignature = value
                Me.SendPropertyChanged("imgADDeliveredToSignature")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")>  _
    Public Property msrepl_tran_version() As System.Guid
        Get
            Return Me._msrepl_tran_version
        End Get
        Set
            ' Guid equality compares the full value, so only a different identifier raises events.
            If ((Me._msrepl_tran_version = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._msrepl_tran_version = value
                Me.SendPropertyChanged("msrepl_tran_version")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A DataContext subscribes to PropertyChanging when it begins tracking an instance; before
    ''' that, no handler is attached.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB generates for the event; it stays Nothing
        ' until a handler is attached, for example on an object created with New and not yet
        ' attached to a context.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Sender is Me, which is what the tracker uses to find which entity to snapshot.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Both raisers are Protected Overridable. A derived class can override them to act on every
    ''' change, but an override that skips MyBase suppresses the event, and for SendPropertyChanging
    ''' that also stops change tracking.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new args object per raise carries the name passed by the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps only five columns of the same table. An INSERT through this class leaves every unmapped
''' column out, and the UPDATE check compares only these five, so changes to other columns made
''' elsewhere go unnoticed.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetDelivery")> _
Public Class tblAssetDelivery_Complete
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A separate shared instance for this class, with the same empty-name pattern as the full
    ''' mapping.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sAssetDeliveryID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssetID As String

    Private _dtADFormComplete As System.Nullable(Of Date)

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Same key mapping as the full class, with the same fixed-width padding on read.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetDeliveryID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sAssetDeliveryID() As String
        Get
            Return Me._sAssetDeliveryID
        End Get
        Set
            ' Ordinal comparison that handles Nothing, as in the full class; only a real change
            ' reaches the events.
            If (String.Equals(Me._sAssetDeliveryID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetDeliveryID = value
                Me.SendPropertyChanged("sAssetDeliveryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' If the value is equal nothing is raised, so the context records no change for this
            ' column.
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
            ' Same order as every setter: snapshot event, write, then notification.
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            ' Not the key, so changing it updates the row in place rather than changing which row
            ' this object represents.
            If (String.Equals(Me._sAssetID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtADFormComplete", DbType:="DateTime")>  _
    Public Property dtADFormComplete() As System.Nullable(Of Date)
        Get
            Return Me._dtADFormComplete
        End Get
        Set
            ' For example, replacing Nothing with a date raises both events, while assigning the
            ' same date twice raises them only the first time.
            If (Me._dtADFormComplete.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtADFormComplete = value
                Me.SendPropertyChanged("dtADFormComplete")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises nothing when no handler is attached, so an untracked instance changes silently.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Overridable for the same reason as in the full class; skipping MyBase suppresses the
    ''' notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
