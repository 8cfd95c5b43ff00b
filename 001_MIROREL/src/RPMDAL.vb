' Maps three SQL Server tables to LINQ to SQL entity classes and supplies two DataContext classes
' that connect to the database and hand out typed tables for querying. Each entity property pairs
' a Column attribute with a setter. The attribute names the backing field and the database type.
' The setter writes the field only when the new value differs, calling SendPropertyChanging before
' the write and SendPropertyChanged with the property name after it. Each context class builds its
' mapping from these attributes, so editing a Column attribute changes the SQL that its queries
' and SubmitChanges produce. Rows are read through a context's table property, edited through the
' setters, and written back when that context submits changes.
Imports Common
Imports HelperLibrary
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

<Table(Name:="dbo.tblRPMListBarGroup")> _
Partial Public Class tblRPMListBarGroup_All

    ''' <summary>
    ''' Primary key of the group row. LINQ to SQL uses it to match rows in a context's identity
    ''' cache and to find the row in UPDATE and DELETE statements, so set it before the entity is
    ''' attached rather than afterwards.
    ''' </summary>
    <Column(Storage:="_lRPMBarGroupID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lRPMBarGroupID() As Integer
        Get
            Return Me._lRPMBarGroupID
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer comparison, so assigning the value already held raises neither
            ' notification. For example, setting 5 over 5 does nothing, while setting 6 over 5
            ' makes both calls and writes the field.
            If ((Me._lRPMBarGroupID = value) _
                        = false) Then
                ' The Changing call runs before the field is written, so anything it triggers can
                ' still read the old value; swapping these steps would show listeners the new
                ' value where they expect the original.
                Me.SendPropertyChanging
                Me._lRPMBarGroupID = value
                Me.SendPropertyChanged("lRPMBarGroupID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, so sequence numbers range from -32768 through 32767. Converting an
    ''' Integer such as 40000 to Short throws OverflowException before the setter is ever reached.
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

    ''' <summary>
    ''' The column is NOT NULL and marked CanBeNull false, so the database will not accept a row
    ''' whose szText is Nothing; a new group needs this set before SubmitChanges. No length check
    ''' happens here, so text over 50 characters reaches the database as given.
    ''' </summary>
    <Column(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szText() As String
        Get
            Return Me._szText
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and accepts Nothing on either side.
            ' Assigning Nothing over Nothing is therefore no change, while "Abc" over "abc" counts
            ' as a change because case matters.
            If (String.Equals(Me._szText, value) = false) Then
                Me.SendPropertyChanging
                Me._szText = value
                Me.SendPropertyChanged("szText")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike szText, this column allows NULL, so Nothing is a valid stored value here.
    ''' </summary>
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
    ''' SQL DateTime keeps time only to about one three-hundredth of a second, so a Date read back
    ''' after saving may differ in its last ticks from the one assigned.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two empty values as equal, so assigning Nothing over Nothing
            ' fires nothing. Assigning Nothing over a date, or a date that differs by one tick,
            ' counts as a change.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Audit columns such as this and dtInsertDate are not filled in by any setter here, so the
    ''' code inserting a row must assign them itself.
    ''' </summary>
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
    ''' Mapped as a plain nullable SmallInt without IsVersion, so LINQ to SQL neither generates nor
    ''' increments it; its value changes only when code assigns it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Setting 3 over Nothing counts as a change, because only one side has a value.
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

End Class

<Database(Name:="BrivaNo_Test")> _
Partial Public Class RPMListBarItem_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared, so every instance of this context reuses one AttributeMappingSource, which reads the
    ''' attributes once and caches the model instead of rebuilding it for each context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' The parameterless form reads the BrivaNoConnectionString application setting. That
    ''' setting must exist in the configuration the service runs with.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    ''' <summary>
    ''' DataContext accepts either a connection string or a database file path here.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The supplied connection is used as given, so a caller can point several contexts at a
    ''' connection it already created.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter shadows the Shared field, so the caller's mapping source, for example an XML
    ''' mapping, replaces the attribute mapping for this instance only.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each read calls GetTable, which the context caches per entity type, so repeated reads return
    ''' the same table. Queries built on it run only when they are enumerated.
    ''' </summary>
    Public ReadOnly Property tblRPMListbarItem_Alls() As System.Data.Linq.Table(Of tblRPMListbarItem_All)
        Get
            Return Me.GetTable(Of tblRPMListbarItem_All)
        End Get
    End Property

End Class

<Table(Name:="dbo.tblRPMListbarItem")> _
Partial Public Class tblRPMListbarItem_All

    ''' <summary>
    ''' Primary key of the item. A context tracks one object per key, so inserting a second object
    ''' with a key it already tracks raises DuplicateKeyException.
    ''' </summary>
    <Column(Storage:="_lRPMListbarItemID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lRPMListbarItemID() As Integer
        Get
            Return Me._lRPMListbarItemID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lRPMListbarItemID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lRPMListbarItemID = value
                Me.SendPropertyChanged("lRPMListbarItemID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The group link is stored as a plain Int with no Association attribute, so no navigation
    ''' property loads the group; callers join on this value themselves, and nothing here checks
    ''' that the group exists.
    ''' </summary>
    <Column(Storage:="_lRPMListbarGroupID", DbType:="Int NOT NULL")> _
    Public Property lRPMListbarGroupID() As Integer
        Get
            Return Me._lRPMListbarGroupID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lRPMListbarGroupID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lRPMListbarGroupID = value
                Me.SendPropertyChanged("lRPMListbarGroupID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same SmallInt range as the group sequence, -32768 to 32767, and it is likewise required on
    ''' insert.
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

    ''' <summary>
    ''' Required text limited to 50 characters, as on the group class; Nothing is refused by the
    ''' database.
    ''' </summary>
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
    ''' Nullable key text; Nothing stores NULL.
    ''' </summary>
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
    ''' VarChar(256) allows longer values than the 50-character text columns. The path is stored as
    ''' text, and nothing here checks that it exists.
    ''' </summary>
    <Column(Storage:="_szImagePath", DbType:="VarChar(256)")> _
    Public Property szImagePath() As String
        Get
            Return Me._szImagePath
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szImagePath, value) = false) Then
                Me.SendPropertyChanging
                Me._szImagePath = value
                Me.SendPropertyChanged("szImagePath")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored only as text of up to 256 characters; this class neither resolves nor validates it.
    ''' </summary>
    <Column(Storage:="_szTargetForm", DbType:="VarChar(256)")> _
    Public Property szTargetForm() As String
        Get
            Return Me._szTargetForm
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szTargetForm, value) = false) Then
                Me.SendPropertyChanging
                Me._szTargetForm = value
                Me.SendPropertyChanged("szTargetForm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' As with the group class, the stored time may lose sub-millisecond ticks after a round trip.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nothing over Nothing fires no notification, while Nothing over a date does.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The audit fields on this class are assigned only by callers, just as on the group class.
    ''' </summary>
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
    ''' An ordinary nullable SmallInt column; LINQ to SQL gives it no version handling, so any
    ''' change must come from an assignment.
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

End Class

<Database(Name:="BrivaNo_Test")> _
Partial Public Class RPMNinjaUserPin_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' A separate Shared mapping source for this context class. It is not reused by the list bar
    ''' context, so each class builds and caches its own model.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Reads the same BrivaNoConnectionString setting as the list bar context, so both reach the
    ''' same database unless they are given an explicit connection.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The supplied connection is used as given, just as in the list bar context.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mapping source passed here overrides the Shared field for this instance, because the
    ''' parameter has the same name.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Exposes only the PIN table. Each read goes through the context's cached GetTable, and
    ''' queries run only when enumerated.
    ''' </summary>
    Public ReadOnly Property tblRPMNinjaUserPin_Alls() As System.Data.Linq.Table(Of tblRPMNinjaUserPin_All)
        Get
            Return Me.GetTable(Of tblRPMNinjaUserPin_All)
        End Get
    End Property

End Class

<Table(Name:="dbo.tblRPMNinjaUserPin")> _
Partial Public Class tblRPMNinjaUserPin_All

    ''' <summary>
    ''' Char(36) is a fixed-width column, so SQL Server pads a shorter string with trailing spaces
    ''' and the value read back can differ from the one assigned. As the key with CanBeNull false,
    ''' it must be set before insert and cannot be Nothing.
    ''' </summary>
    <Column(Storage:="_sNinjaPinID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sNinjaPinID() As String
        Get
            Return Me._sNinjaPinID
        End Get
        Set(ByVal value As String)
            ' The comparison is case-sensitive, so changing only letter case counts as a change to
            ' the key.
            If (String.Equals(Me._sNinjaPinID, value) = false) Then
                Me.SendPropertyChanging
                Me._sNinjaPinID = value
                Me.SendPropertyChanged("sNinjaPinID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The only nullable Int among these three columns; Nothing stores NULL.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as text of at most 10 characters, so leading zeros survive; for example "0042" stays
    ''' four characters instead of becoming 42. The database rejects Nothing.
    ''' </summary>
    <Column(Storage:="_szPin", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)> _
    Public Property szPin() As String
        Get
            Return Me._szPin
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison, so "0042" over "42" counts as a change even though the digits
            ' match.
            If (String.Equals(Me._szPin, value) = false) Then
                Me.SendPropertyChanging
                Me._szPin = value
                Me.SendPropertyChanged("szPin")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Required Int. The default of 0 is saved as is unless a caller assigns another value.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL")> _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUsersID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable and independent of iPinDuration; nothing in this class links the two, so one can be
    ''' set without the other.
    ''' </summary>
    <Column(Storage:="_dtPinDate", DbType:="DateTime")> _
    Public Property dtPinDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPinDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtPinDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPinDate = value
                Me.SendPropertyChanged("dtPinDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt caps this at 32767; the mapping says nothing about its unit.
    ''' </summary>
    <Column(Storage:="_iPinDuration", DbType:="SmallInt")> _
    Public Property iPinDuration() As System.Nullable(Of Short)
        Get
            Return Me._iPinDuration
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Setting 0 over Nothing counts as a change, because Nullable Equals compares the
            ' presence of a value as well as the value itself.
            If (Me._iPinDuration.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iPinDuration = value
                Me.SendPropertyChanged("iPinDuration")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same nullable DateTime handling as the other sync columns, including the loss of precision
    ''' on a round trip.
    ''' </summary>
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

    ''' <summary>
    ''' Audit fields here are assigned only by callers.
    ''' </summary>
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
    ''' An ordinary nullable SmallInt here as well; LINQ to SQL does not generate or increment it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nothing over Nothing is no change, while 1 over Nothing is a change.
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

End Class
