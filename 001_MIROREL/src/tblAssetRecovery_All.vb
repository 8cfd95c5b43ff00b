' Maps each row of the dbo.tblAssetRecovery table to one object for LINQ to SQL, with one private
' field and one public property per column. When a DataContext reads rows it fills the private
' fields directly, using the Storage name in each ColumnAttribute. When it writes inserts and
' updates it reads the values back through the properties. Every setter follows the same protocol:
' compare the new value with the stored one, and only on a difference call SendPropertyChanging,
' write the field, then call SendPropertyChanged with the property's name. Those two events are
' how change tracking and data binding learn of edits, so an assignment that skips the setter also
' skips every notification.
Imports System.Data.Linq

''' <summary>
''' The Name here, not the class name, is what query translation and the INSERT, UPDATE and DELETE
''' statements use, so renaming the class leaves the SQL unchanged while changing Name points the
''' whole class at another table.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetRecovery")> _
Public Class tblAssetRecovery_All
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise of
    ''' every instance, so announcing a change allocates nothing; a listener learns only that some
    ''' column of the sender is about to change, never which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing field of the primary key; LINQ to SQL writes it straight from the column through the
    ''' Storage mapping when it materializes a row, so loading a row never runs the setter and
    ''' raises no events.
    ''' </summary>
    Private _sAssetRecoveryID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable fields like this one hold Nothing for a database NULL, which is distinct from 0;
    ''' the setter compares with Nullable.Equals, so moving from Nothing to 0 counts as a change and
    ''' notifies.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssetID As String

    Private _lRecoveryUsersID As Integer

    Private _szRecoveryAddress1 As String

    Private _szRecoveryAddress2 As String

    Private _szRecoveryCity As String

    Private _szRecoveryZipcode As String

    Private _bytZipcode5Success As System.Nullable(Of Byte)

    Private _bytZipcode9Success As System.Nullable(Of Byte)

    Private _szRecoveryLongitude As String

    Private _szRecoveryLatitude As String

    Private _szRecoveryCounty As String

    Private _lRecoveryStateID As Integer

    Private _lRecoveryCountryID As System.Nullable(Of Integer)

    Private _dtRecoveryDate As System.Nullable(Of Date)

    Private _szRecoveryNotification As String

    Private _szRecoveryNotificationPhone As String

    Private _dtRecoveryNotificationDate As System.Nullable(Of Date)

    Private _szRecoveryNotificationNote As String

    Private _szAssetRecoveryParagraph As String

    Private _bytTowDollyUsed As System.Nullable(Of Integer)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' An ordinary nullable SmallInt column as mapped: its attribute sets neither IsVersion nor
    ''' IsDbGenerated, so LINQ to SQL neither refreshes it after a submit nor treats it apart from
    ''' the other columns.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Holds a UniqueIdentifier column; Guid equality compares all sixteen bytes, so only an
    ''' identical value or a second Nothing lets the setter skip its events.
    ''' </summary>
    Private _msrepl_tran_version As System.Nullable(Of System.Guid)

    Private _bytGatewayCalled As System.Nullable(Of Byte)

    Private _bytGatewayDelete As System.Nullable(Of Byte)

    Private _lGatewayType As System.Nullable(Of Integer)

    Private _lPendingRecovery As System.Nullable(Of Integer)

    Private _dtPendingDate As System.Nullable(Of Date)

    Private _cRepossessionFees As System.Nullable(Of Decimal)

    Private _szRecoveringAgencyName As String

    Private _dtCompletedRecoveryDate As System.Nullable(Of Date)

    Private _szRecoveryNotificationAddress1 As String

    Private _szRecoveryNotificationAddress2 As String

    Private _szRecoveryNotificationCity As String

    Private _lRecoveryNotificationStateID As System.Nullable(Of Integer)

    Private _szRecoveryNotificationZipcode As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create the object before it fills
    ''' the fields of a queried row; the CA1811 suppression stops code analysis from flagging it as
    ''' uncalled, and since it sets nothing, every field starts at Nothing or 0.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsPrimaryKey makes this the identity the DataContext uses to keep one object per key and to
    ''' locate the row in UPDATE and DELETE; no column here sets UpdateCheck or IsVersion, so each
    ''' keeps the default check and an update's WHERE clause also compares the original values of
    ''' the other columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRecoveryID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sAssetRecoveryID() As String
        Get
            Return Me._sAssetRecoveryID
        End Get
        Set
            ' Shared String.Equals accepts Nothing on either side and returns True when both are
            ' Nothing; it compares ordinally and case-sensitively, so changing "ab" to "AB" fires
            ' both events while assigning the same text again fires none.
            If (String.Equals(Me._sAssetRecoveryID, value) = false) Then
                ' Changing must be raised before the field is written, so a listener can still
                ' read the old value and keep it as the original; raising it after the write would
                ' hand the listener the new value instead.
                Me.SendPropertyChanging()
                Me._sAssetRecoveryID = value
                ' The string must match the property name exactly, because binding listeners
                ' refresh only the property named; a misspelt name would leave them showing the
                ' old value.
                Me.SendPropertyChanged("sAssetRecoveryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Integer values compare with =, so assigning 5 over 5 leaves without events; an
            ' Integer cannot hold Nothing, so a value never assigned stays 0, and that 0 is what
            ' an insert would send to this NOT NULL column.
            If ((Me._lOCID = value)  _
                        = false) Then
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
        Set
            ' Nullable.Equals treats two Nothings as equal and Nothing against any value as
            ' unequal, so 7 to Nothing and Nothing to 0 both notify, while Nothing to Nothing does
            ' not.
            If (Me._lORID.Equals(value) = false) Then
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
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(36) is fixed width, so the database pads shorter text with spaces; a value read back
    ''' can therefore carry trailing blanks that the ordinal comparison in the setter counts as a
    ''' difference from the unpadded text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            If (String.Equals(Me._sAssetID, value) = false) Then
                Me.SendPropertyChanging()
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryUsersID", DbType:="Int NOT NULL")> _
    Public Property lRecoveryUsersID() As Integer
        Get
            Return Me._lRecoveryUsersID
        End Get
        Set
            If ((Me._lRecoveryUsersID = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._lRecoveryUsersID = value
                Me.SendPropertyChanged("lRecoveryUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=false records the NOT NULL column for LINQ to SQL; the setter itself accepts
    ''' Nothing like any other string and notifies when it replaces text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szRecoveryAddress1() As String
        Get
            Return Me._szRecoveryAddress1
        End Get
        Set
            If (String.Equals(Me._szRecoveryAddress1, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryAddress1 = value
                Me.SendPropertyChanged("szRecoveryAddress1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryAddress2", DbType:="VarChar(50)")> _
    Public Property szRecoveryAddress2() As String
        Get
            Return Me._szRecoveryAddress2
        End Get
        Set
            If (String.Equals(Me._szRecoveryAddress2, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryAddress2 = value
                Me.SendPropertyChanged("szRecoveryAddress2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szRecoveryCity() As String
        Get
            Return Me._szRecoveryCity
        End Get
        Set
            If (String.Equals(Me._szRecoveryCity, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryCity = value
                Me.SendPropertyChanged("szRecoveryCity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The VarChar length appears only in the mapping; no setter in this class checks string
    ''' length, so any limit is enforced only by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryZipcode", DbType:="VarChar(10)")> _
    Public Property szRecoveryZipcode() As String
        Get
            Return Me._szRecoveryZipcode
        End Get
        Set
            If (String.Equals(Me._szRecoveryZipcode, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryZipcode = value
                Me.SendPropertyChanged("szRecoveryZipcode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte with range 0 to 255, so a wider number has to be converted by the
    ''' caller before assignment, and a value such as 256 fails in that conversion rather than in
    ''' this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytZipcode5Success", DbType:="TinyInt")> _
    Public Property bytZipcode5Success() As System.Nullable(Of Byte)
        Get
            Return Me._bytZipcode5Success
        End Get
        Set
            ' The events fire only when the two nullables differ, for example Nothing to 1 or 1 to
            ' 0, never when 1 is assigned over 1.
            If (Me._bytZipcode5Success.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytZipcode5Success = value
                Me.SendPropertyChanged("bytZipcode5Success")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytZipcode9Success", DbType:="TinyInt")> _
    Public Property bytZipcode9Success() As System.Nullable(Of Byte)
        Get
            Return Me._bytZipcode9Success
        End Get
        Set
            If (Me._bytZipcode9Success.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytZipcode9Success = value
                Me.SendPropertyChanged("bytZipcode9Success")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Coordinates are stored as text, so equality is by characters, not by number: replacing "1.5"
    ''' with "1.50" notifies even though both describe the same position.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryLongitude", DbType:="VarChar(20)")> _
    Public Property szRecoveryLongitude() As String
        Get
            Return Me._szRecoveryLongitude
        End Get
        Set
            If (String.Equals(Me._szRecoveryLongitude, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryLongitude = value
                Me.SendPropertyChanged("szRecoveryLongitude")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryLatitude", DbType:="VarChar(20)")> _
    Public Property szRecoveryLatitude() As String
        Get
            Return Me._szRecoveryLatitude
        End Get
        Set
            If (String.Equals(Me._szRecoveryLatitude, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryLatitude = value
                Me.SendPropertyChanged("szRecoveryLatitude")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryCounty", DbType:="VarChar(50)")> _
    Public Property szRecoveryCounty() As String
        Get
            Return Me._szRecoveryCounty
        End Get
        Set
            If (String.Equals(Me._szRecoveryCounty, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryCounty = value
                Me.SendPropertyChanged("szRecoveryCounty")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This Int NOT NULL column is a plain Integer, so a missing value cannot be expressed and 0 is
    ''' sent when nothing is assigned, unlike the nullable state field further down.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryStateID", DbType:="Int NOT NULL")> _
    Public Property lRecoveryStateID() As Integer
        Get
            Return Me._lRecoveryStateID
        End Get
        Set
            If ((Me._lRecoveryStateID = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._lRecoveryStateID = value
                Me.SendPropertyChanged("lRecoveryStateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryCountryID", DbType:="Int")> _
    Public Property lRecoveryCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lRecoveryCountryID
        End Get
        Set
            If (Me._lRecoveryCountryID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lRecoveryCountryID = value
                Me.SendPropertyChanged("lRecoveryCountryID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date equality compares ticks and ignores Kind, so assigning the same instant with a
    ''' different Kind finds them equal, raises nothing and keeps the stored value with its original
    ''' Kind.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoveryDate", DbType:="DateTime")> _
    Public Property dtRecoveryDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRecoveryDate
        End Get
        Set
            If (Me._dtRecoveryDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtRecoveryDate = value
                Me.SendPropertyChanged("dtRecoveryDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryNotification", DbType:="VarChar(50)")> _
    Public Property szRecoveryNotification() As String
        Get
            Return Me._szRecoveryNotification
        End Get
        Set
            If (String.Equals(Me._szRecoveryNotification, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryNotification = value
                Me.SendPropertyChanged("szRecoveryNotification")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A Char(10) column is padded to ten characters by the database, so text shorter than ten read
    ''' back later may not equal the text first assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryNotificationPhone", DbType:="Char(10)")> _
    Public Property szRecoveryNotificationPhone() As String
        Get
            Return Me._szRecoveryNotificationPhone
        End Get
        Set
            If (String.Equals(Me._szRecoveryNotificationPhone, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryNotificationPhone = value
                Me.SendPropertyChanged("szRecoveryNotificationPhone")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRecoveryNotificationDate", DbType:="DateTime")> _
    Public Property dtRecoveryNotificationDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRecoveryNotificationDate
        End Get
        Set
            If (Me._dtRecoveryNotificationDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtRecoveryNotificationDate = value
                Me.SendPropertyChanged("dtRecoveryNotificationDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Up to 1024 characters in the mapping; as with the other strings, the setter compares whole
    ''' values ordinally, so any single-character edit notifies.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryNotificationNote", DbType:="VarChar(1024)")> _
    Public Property szRecoveryNotificationNote() As String
        Get
            Return Me._szRecoveryNotificationNote
        End Get
        Set
            If (String.Equals(Me._szRecoveryNotificationNote, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryNotificationNote = value
                Me.SendPropertyChanged("szRecoveryNotificationNote")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssetRecoveryParagraph", DbType:="VarChar(1024)")> _
    Public Property szAssetRecoveryParagraph() As String
        Get
            Return Me._szAssetRecoveryParagraph
        End Get
        Set
            If (String.Equals(Me._szAssetRecoveryParagraph, value) = false) Then
                Me.SendPropertyChanging()
                Me._szAssetRecoveryParagraph = value
                Me.SendPropertyChanged("szAssetRecoveryParagraph")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped to an Int column and typed Nullable(Of Integer) to match, so any Integer or Nothing
    ''' is accepted and compared with Nullable.Equals.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTowDollyUsed", DbType:="Int")> _
    Public Property bytTowDollyUsed() As System.Nullable(Of Integer)
        Get
            Return Me._bytTowDollyUsed
        End Get
        Set
            If (Me._bytTowDollyUsed.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytTowDollyUsed = value
                Me.SendPropertyChanged("bytTowDollyUsed")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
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
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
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
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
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
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            ' Compared like every other nullable: the setter notifies only when the number or its
            ' presence changes, and nothing here increments it.
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier")> _
    Public Property msrepl_tran_version() As System.Nullable(Of System.Guid)
        Get
            Return Me._msrepl_tran_version
        End Get
        Set
            If (Me._msrepl_tran_version.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._msrepl_tran_version = value
                Me.SendPropertyChanged("msrepl_tran_version")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")> _
    Public Property bytGatewayCalled() As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set
            ' Byte flags compare by value, so toggling 0 to 1 notifies and assigning 1 twice
            ' notifies once.
            If (Me._bytGatewayCalled.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayDelete", DbType:="TinyInt")> _
    Public Property bytGatewayDelete() As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayDelete
        End Get
        Set
            If (Me._bytGatewayDelete.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytGatewayDelete = value
                Me.SendPropertyChanged("bytGatewayDelete")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")> _
    Public Property lGatewayType() As System.Nullable(Of Integer)
        Get
            Return Me._lGatewayType
        End Get
        Set
            If (Me._lGatewayType.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lGatewayType = value
                Me.SendPropertyChanged("lGatewayType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPendingRecovery", DbType:="Int")> _
    Public Property lPendingRecovery() As System.Nullable(Of Integer)
        Get
            Return Me._lPendingRecovery
        End Get
        Set
            If (Me._lPendingRecovery.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lPendingRecovery = value
                Me.SendPropertyChanged("lPendingRecovery")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPendingDate", DbType:="DateTime")> _
    Public Property dtPendingDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPendingDate
        End Get
        Set
            If (Me._dtPendingDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtPendingDate = value
                Me.SendPropertyChanged("dtPendingDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money holds four decimal places, so values with more places are rounded by the database, not
    ''' by this property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cRepossessionFees", DbType:="Money")> _
    Public Property cRepossessionFees() As System.Nullable(Of Decimal)
        Get
            Return Me._cRepossessionFees
        End Get
        Set
            ' Decimal.Equals compares numeric value and ignores scale: replacing 12.5 with 12.50
            ' finds them equal, no events fire and the field keeps 12.5 with its single decimal
            ' place.
            If (Me._cRepossessionFees.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._cRepossessionFees = value
                Me.SendPropertyChanged("cRepossessionFees")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveringAgencyName", DbType:="VarChar(50)")> _
    Public Property szRecoveringAgencyName() As String
        Get
            Return Me._szRecoveringAgencyName
        End Get
        Set
            If (String.Equals(Me._szRecoveringAgencyName, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveringAgencyName = value
                Me.SendPropertyChanged("szRecoveringAgencyName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtCompletedRecoveryDate", DbType:="DateTime")> _
    Public Property dtCompletedRecoveryDate() As System.Nullable(Of Date)
        Get
            Return Me._dtCompletedRecoveryDate
        End Get
        Set
            ' Same tick comparison as the other dates: replacing one instant with a later one
            ' notifies, while reassigning the same instant does not.
            If (Me._dtCompletedRecoveryDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtCompletedRecoveryDate = value
                Me.SendPropertyChanged("dtCompletedRecoveryDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryNotificationAddress1", DbType:="VarChar(50)")> _
    Public Property szRecoveryNotificationAddress1() As String
        Get
            Return Me._szRecoveryNotificationAddress1
        End Get
        Set
            If (String.Equals(Me._szRecoveryNotificationAddress1, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryNotificationAddress1 = value
                Me.SendPropertyChanged("szRecoveryNotificationAddress1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryNotificationAddress2", DbType:="VarChar(50)")> _
    Public Property szRecoveryNotificationAddress2() As String
        Get
            Return Me._szRecoveryNotificationAddress2
        End Get
        Set
            If (String.Equals(Me._szRecoveryNotificationAddress2, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryNotificationAddress2 = value
                Me.SendPropertyChanged("szRecoveryNotificationAddress2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryNotificationCity", DbType:="VarChar(50)")> _
    Public Property szRecoveryNotificationCity() As String
        Get
            Return Me._szRecoveryNotificationCity
        End Get
        Set
            If (String.Equals(Me._szRecoveryNotificationCity, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryNotificationCity = value
                Me.SendPropertyChanged("szRecoveryNotificationCity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRecoveryNotificationStateID", DbType:="Int")> _
    Public Property lRecoveryNotificationStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lRecoveryNotificationStateID
        End Get
        Set
            ' Nullable, unlike lRecoveryStateID, so Nothing can stand for an absent state; moving
            ' between Nothing and any number notifies.
            If (Me._lRecoveryNotificationStateID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lRecoveryNotificationStateID = value
                Me.SendPropertyChanged("lRecoveryNotificationStateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecoveryNotificationZipcode", DbType:="VarChar(10)")> _
    Public Property szRecoveryNotificationZipcode() As String
        Get
            Return Me._szRecoveryNotificationZipcode
        End Get
        Set
            ' The last mapped column; any column added later needs the same field, ColumnAttribute
            ' with Storage, and compare-then-notify setter to be tracked like the rest.
            If (String.Equals(Me._szRecoveryNotificationZipcode, value) = false) Then
                Me.SendPropertyChanging()
                Me._szRecoveryNotificationZipcode = value
                Me.SendPropertyChanged("szRecoveryNotificationZipcode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised just before a column value is replaced; every raise passes the shared
    ''' emptyChangingEventArgs, so handlers must not rely on its PropertyName.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised just after a replacement, with the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add work to the notification; an override that does not
    ''' call this base method stops the PropertyChanging event for every property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate that VB declares for the event; it is
        ' Nothing until a handler is attached, so with no listeners the method returns without
        ' raising anything.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called by every setter after the field is written; propertyName is passed straight into the
    ''' event args without any check.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            ' A new args object is allocated on each raise because it carries the property name,
            ' unlike the changing side, which reuses one shared object.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
