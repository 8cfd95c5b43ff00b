' Maps rows of dbo.tblAutoSignupCompany onto two LINQ to SQL entity classes. The narrow class
' carries nine columns; the wide class carries thirty-eight, including all nine of the narrow one.
' Each column's Storage names a private field, so rows read from the database are written straight
' into the fields without running setters or raising events. A setter runs only when code assigns
' a property: it compares old and new values and, only if they differ, raises PropertyChanging
' before storing and PropertyChanged after. That order lets a tracking DataContext see the entity
' before it changes.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


#Region "tblAutoSignupCompany"
''' <summary>
''' Maps the narrow class onto the table, so a query through it selects only these nine columns; one
''' instance stands for one row.
''' </summary>
<Table(Name:="dbo.tblAutoSignupCompany")>
Public Class tblAutoSignupCompany_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Table Columns"
    ''' <summary>
    ''' Backing field for the key, named in the Storage argument below. LINQ to SQL reads and writes
    ''' it directly when materializing or refreshing a row, bypassing the setter.
    ''' </summary>
    Private _sAutoSignupCompanyID As String
    ''' <summary>
    ''' IsPrimaryKey makes this member the entity's identity: the DataContext uses it to cache one
    ''' instance per key and to find the row in UPDATE and DELETE statements. LINQ to SQL rejects a
    ''' change to the identity member of an entity it already tracks. A Char(36) column is fixed
    ''' width, so a shorter key comes back padded with trailing spaces.
    ''' </summary>
    <Column(Storage:="_sAutoSignupCompanyID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sAutoSignupCompanyID() As String
        Get
            Return _sAutoSignupCompanyID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally with
            ' case sensitivity. For example, Nothing to Nothing raises no events, Nothing to an
            ' empty string raises both, and "a" to "A" raises both.
            If (String.Equals(_sAutoSignupCompanyID, value) = False) Then
                ' Raised before the field is overwritten so that a listener, such as the change
                ' tracker, can still see the old value. Moving it after the assignment would let a
                ' listener record only the new state.
                SendPropertyChanging()
                _sAutoSignupCompanyID = value
                ' The name string must match the property name exactly, because listeners use it
                ' to tell which member changed; renaming the property without this literal breaks
                ' them silently.
                SendPropertyChanged("sAutoSignupCompanyID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' No NOT NULL in the DbType, so Nothing stands for SQL NULL here and is distinct from 0.
    ''' </summary>
    Private _lCompanyID As System.Nullable(Of Integer)
    <Column(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return _lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals(Object) treats two empty values as equal and compares the underlying
            ' Integers otherwise. For example, Nothing to Nothing raises no events, Nothing to 5
            ' raises both, and 5 to 5 raises none.
            If (_lCompanyID.Equals(value) = False) Then
                SendPropertyChanging()
                _lCompanyID = value
                SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same nullable Int pattern as the company ID: Nothing is stored as NULL and both events fire
    ''' only on a real change.
    ''' </summary>
    Private _lAutoSignupStatusID As System.Nullable(Of Integer)
    <Column(Storage:="_lAutoSignupStatusID", DbType:="Int")>
    Public Property lAutoSignupStatusID() As System.Nullable(Of Integer)
        Get
            Return _lAutoSignupStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lAutoSignupStatusID.Equals(value) = False) Then
                SendPropertyChanging()
                _lAutoSignupStatusID = value
                SendPropertyChanged("lAutoSignupStatusID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' SQL DateTime keeps less precision than .NET Date, so a value saved and read back may not
    ''' equal the one originally assigned in memory.
    ''' </summary>
    Private _dtCompletedDate As System.Nullable(Of Date)
    <Column(Storage:="_dtCompletedDate", DbType:="DateTime")>
    Public Property dtCompletedDate() As System.Nullable(Of Date)
        Get
            Return _dtCompletedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Date equality compares ticks only and ignores Kind. Assigning the same instant with
            ' a different Kind therefore raises no events and does not mark the entity changed.
            If (_dtCompletedDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtCompletedDate = value
                SendPropertyChanged("dtCompletedDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' TinyInt maps to Byte, so the setter only ever sees 0 to 255; NULL arrives as Nothing.
    ''' </summary>
    Private _bytCompanyReviewed As System.Nullable(Of Byte)
    <Column(Storage:="_bytCompanyReviewed", DbType:="TinyInt")>
    Public Property bytCompanyReviewed() As System.Nullable(Of Byte)
        Get
            Return _bytCompanyReviewed
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nothing and 0 are different values here. Setting 0 on a fresh instance, whose field
            ' starts as Nothing, raises both events, while setting 0 again raises none.
            If (_bytCompanyReviewed.Equals(value) = False) Then
                SendPropertyChanging()
                _bytCompanyReviewed = value
                SendPropertyChanged("bytCompanyReviewed")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same nullable TinyInt pattern as the reviewed flag above, with the same Nothing versus 0
    ''' distinction.
    ''' </summary>
    Private _bytRCSetup As System.Nullable(Of Byte)
    <Column(Storage:="_bytRCSetup", DbType:="TinyInt")>
    Public Property bytRCSetup() As System.Nullable(Of Byte)
        Get
            Return _bytRCSetup
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_bytRCSetup.Equals(value) = False) Then
                SendPropertyChanging()
                _bytRCSetup = value
                SendPropertyChanged("bytRCSetup")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable DateTime with the same tick-only comparison and precision loss as the completed
    ''' date.
    ''' </summary>
    Private _dtRCSetupDate As System.Nullable(Of Date)
    <Column(Storage:="_dtRCSetupDate", DbType:="DateTime")>
    Public Property dtRCSetupDate() As System.Nullable(Of Date)
        Get
            Return _dtRCSetupDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtRCSetupDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtRCSetupDate = value
                SendPropertyChanged("dtRCSetupDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The setter does no length check, so a string longer than the VarChar(50) column is caught
    ''' only by the database when changes are submitted.
    ''' </summary>
    Private _szLastUpdateID As String
    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return _szLastUpdateID
        End Get
        Set(ByVal value As String)
            ' The same Nothing-aware ordinal comparison as the key setter; whitespace and case
            ' differences count as changes.
            If (String.Equals(_szLastUpdateID, value) = False) Then
                SendPropertyChanging()
                _szLastUpdateID = value
                SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return _dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtLastUpdateDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastUpdateDate = value
                SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanged Interface"
    ''' <summary>
    ''' Subscribed to by change trackers; it fires once per effective assignment, before the field
    ''' changes.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' Fires after the field holds its new value and carries the property name, so binding code can
    ''' refresh just that member.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared instance serves every object of this class because the args name no specific
    ''' property. Listeners learn only that this instance is about to change, and no allocation is
    ''' made per assignment.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Called by every setter just before it assigns. Overridable, so a subclass can extend it, but
    ''' an override that skips the base call hides pending changes from any tracker subscribed to
    ''' PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB generates for the event. It is Nothing
        ' while no handler is attached, and in that case the setter only assigns.
        If (PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called by every setter right after it assigns, with the property's own name. It builds a
    ''' fresh args object per call, unlike the shared changing args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The args are allocated only when at least one handler is attached, so assignments on
        ' untracked, unbound instances allocate nothing.
        If (PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
#End Region

#Region "tblAutoSignupCompany"
''' <summary>
''' Maps the same table again with a much wider column set. Queries through this type read all
''' thirty-eight mapped columns, while the narrow type reads nine of them from the same rows.
''' </summary>
<Table(Name:="dbo.tblAutoSignupCompany")>
Public Class tblAutoSignupCompany_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Table Columns"
    Private _sAutoSignupCompanyID As String
    ''' <summary>
    ''' Same Char(36) primary key as the narrow class, so a row fetched through either type has the
    ''' same identity value, padded to 36 characters.
    ''' </summary>
    <Column(Storage:="_sAutoSignupCompanyID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sAutoSignupCompanyID() As String
        Get
            Return _sAutoSignupCompanyID
        End Get
        Set(ByVal value As String)
            If (String.Equals(_sAutoSignupCompanyID, value) = False) Then
                SendPropertyChanging()
                _sAutoSignupCompanyID = value
                SendPropertyChanged("sAutoSignupCompanyID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A non-nullable Integer with an Int NOT NULL column, so a new instance holds 0 until
    ''' assigned, and 0 is what gets inserted if it is never set.
    ''' </summary>
    Private _lOCID As Integer
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return _lOCID
        End Get
        Set(ByVal value As Integer)
            ' A plain value comparison is enough because Integer cannot be Nothing. On a fresh
            ' instance, setting 0 raises no events, while setting 7 raises both.
            If ((_lOCID = value) = False) Then
                SendPropertyChanging()
                _lOCID = value
                SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable, unlike its neighbours on either side, so Nothing here is written as NULL rather
    ''' than 0.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return _lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lORID.Equals(value) = False) Then
                SendPropertyChanging()
                _lORID = value
                SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Another NOT NULL Int that defaults to 0 on a new instance, with the same non-nullable
    ''' comparison.
    ''' </summary>
    Private _lOLID As Integer
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return _lOLID
        End Get
        Set(ByVal value As Integer)
            If ((_lOLID = value) = False) Then
                SendPropertyChanging()
                _lOLID = value
                SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    Private _szCompanyName As String
    ''' <summary>
    ''' CanBeNull:=False marks the column as required, but the setter still accepts Nothing and
    ''' raises events for it. A new instance holds Nothing until assigned, so a null name is only
    ''' rejected by the database on submit.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)> _
    Public Property szCompanyName() As String
        Get
            Return _szCompanyName
        End Get
        Set(ByVal value As String)
            ' An ordinal, case-sensitive comparison, so changing only the capitalisation of the
            ' name counts as a change and is written back.
            If (String.Equals(_szCompanyName, value) = False) Then
                SendPropertyChanging()
                _szCompanyName = value
                SendPropertyChanged("szCompanyName")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A NOT NULL Int that starts at 0 on new instances, like the other non-nullable integers.
    ''' </summary>
    Private _CompanyTypeID As Integer
    <Column(Storage:="_CompanyTypeID", DbType:="Int NOT NULL")> _
    Public Property CompanyTypeID() As Integer
        Get
            Return _CompanyTypeID
        End Get
        Set(ByVal value As Integer)
            If ((_CompanyTypeID = value) = False) Then
                SendPropertyChanging()
                _CompanyTypeID = value
                SendPropertyChanged("CompanyTypeID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable DateTime. Tick-only equality means a Kind-only difference raises no events.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return _dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtLastSyncDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastSyncDate = value
                SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A VarChar(50) string with no length check in the setter; Nothing is stored as NULL.
    ''' </summary>
    Private _szInsertID As String
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return _szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(_szInsertID, value) = False) Then
                SendPropertyChanging()
                _szInsertID = value
                SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable DateTime written as NULL when Nothing.
    ''' </summary>
    Private _dtInsertDate As System.Nullable(Of Date)
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return _dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtInsertDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtInsertDate = value
                SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property
    Private _szLastUpdateID As String
    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return _szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(_szLastUpdateID, value) = False) Then
                SendPropertyChanging()
                _szLastUpdateID = value
                SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return _dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtLastUpdateDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastUpdateDate = value
                SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' SmallInt maps to Short, so the setter only ever sees -32768 to 32767, or Nothing for NULL.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)
    ''' <summary>
    ''' Mapped as an ordinary column without IsVersion, so LINQ to SQL does not treat it as a row
    ''' version. Under the default UpdateCheck, its original value is compared in an update's WHERE
    ''' clause like every other column.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return _iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable Short equality: Nothing to 0 raises both events, and 3 to 3 raises none.
            If (_iConcurrencyID.Equals(value) = False) Then
                SendPropertyChanging()
                _iConcurrencyID = value
                SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Held and compared as one opaque string; the setter neither parses nor validates its
    ''' contents, and it is limited to 50 characters only by the column.
    ''' </summary>
    Private _szUserVersionTypeIDs As String
    <Column(Storage:="_szUserVersionTypeIDs", DbType:="VarChar(50)")> _
    Public Property szUserVersionTypeIDs() As String
        Get
            Return _szUserVersionTypeIDs
        End Get
        Set(ByVal value As String)
            If (String.Equals(_szUserVersionTypeIDs, value) = False) Then
                SendPropertyChanging()
                _szUserVersionTypeIDs = value
                SendPropertyChanged("szUserVersionTypeIDs")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same opaque VarChar(50) pattern as the field above, compared ordinally in its setter.
    ''' </summary>
    Private _szContractTypeIDs As String
    <Column(Storage:="_szContractTypeIDs", DbType:="VarChar(50)")> _
    Public Property szContractTypeIDs() As String
        Get
            Return _szContractTypeIDs
        End Get
        Set(ByVal value As String)
            If (String.Equals(_szContractTypeIDs, value) = False) Then
                SendPropertyChanging()
                _szContractTypeIDs = value
                SendPropertyChanged("szContractTypeIDs")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The same column as lCompanyID in the narrow class, so both classes see one value for a given
    ''' row.
    ''' </summary>
    Private _lCompanyID As System.Nullable(Of Integer)
    <Column(Storage:="_lCompanyID", DbType:="Int")> _
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return _lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lCompanyID.Equals(value) = False) Then
                SendPropertyChanging()
                _lCompanyID = value
                SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable Int: Nothing is written as NULL, and both events fire only when the wrapped value
    ''' actually changes.
    ''' </summary>
    Private _lPrimaryLocationID As System.Nullable(Of Integer)
    <Column(Storage:="_lPrimaryLocationID", DbType:="Int")> _
    Public Property lPrimaryLocationID() As System.Nullable(Of Integer)
        Get
            Return _lPrimaryLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lPrimaryLocationID.Equals(value) = False) Then
                SendPropertyChanging()
                _lPrimaryLocationID = value
                SendPropertyChanged("lPrimaryLocationID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same nullable Int pattern; because empty and present values are compared, clearing a set
    ''' value to Nothing counts as a change.
    ''' </summary>
    Private _lSecondaryLocationID As System.Nullable(Of Integer)
    <Column(Storage:="_lSecondaryLocationID", DbType:="Int")> _
    Public Property lSecondaryLocationID() As System.Nullable(Of Integer)
        Get
            Return _lSecondaryLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lSecondaryLocationID.Equals(value) = False) Then
                SendPropertyChanging()
                _lSecondaryLocationID = value
                SendPropertyChanged("lSecondaryLocationID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same nullable Int pattern, stored as NULL when Nothing.
    ''' </summary>
    Private _lCompanyLotLocationID As System.Nullable(Of Integer)
    <Column(Storage:="_lCompanyLotLocationID", DbType:="Int")> _
    Public Property lCompanyLotLocationID() As System.Nullable(Of Integer)
        Get
            Return _lCompanyLotLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lCompanyLotLocationID.Equals(value) = False) Then
                SendPropertyChanging()
                _lCompanyLotLocationID = value
                SendPropertyChanged("lCompanyLotLocationID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable Int with no value checks in the setter; any Integer or Nothing is accepted.
    ''' </summary>
    Private _lLimitedUsersID As System.Nullable(Of Integer)
    <Column(Storage:="_lLimitedUsersID", DbType:="Int")> _
    Public Property lLimitedUsersID() As System.Nullable(Of Integer)
        Get
            Return _lLimitedUsersID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lLimitedUsersID.Equals(value) = False) Then
                SendPropertyChanging()
                _lLimitedUsersID = value
                SendPropertyChanged("lLimitedUsersID")
            End If
        End Set
    End Property
    Private _lUsersPhoneNumberID As System.Nullable(Of Integer)
    <Column(Storage:="_lUsersPhoneNumberID", DbType:="Int")> _
    Public Property lUsersPhoneNumberID() As System.Nullable(Of Integer)
        Get
            Return _lUsersPhoneNumberID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lUsersPhoneNumberID.Equals(value) = False) Then
                SendPropertyChanging()
                _lUsersPhoneNumberID = value
                SendPropertyChanged("lUsersPhoneNumberID")
            End If
        End Set
    End Property
    Private _lUsersFaxNumberID As System.Nullable(Of Integer)
    <Column(Storage:="_lUsersFaxNumberID", DbType:="Int")> _
    Public Property lUsersFaxNumberID() As System.Nullable(Of Integer)
        Get
            Return _lUsersFaxNumberID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lUsersFaxNumberID.Equals(value) = False) Then
                SendPropertyChanging()
                _lUsersFaxNumberID = value
                SendPropertyChanged("lUsersFaxNumberID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable Int; an assignment equal to the current value, including Nothing to Nothing, is
    ''' ignored.
    ''' </summary>
    Private _lUsersAddressID As System.Nullable(Of Integer)
    <Column(Storage:="_lUsersAddressID", DbType:="Int")> _
    Public Property lUsersAddressID() As System.Nullable(Of Integer)
        Get
            Return _lUsersAddressID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lUsersAddressID.Equals(value) = False) Then
                SendPropertyChanging()
                _lUsersAddressID = value
                SendPropertyChanged("lUsersAddressID")
            End If
        End Set
    End Property
    Private _lLimitedUsersRolesID As System.Nullable(Of Integer)
    <Column(Storage:="_lLimitedUsersRolesID", DbType:="Int")> _
    Public Property lLimitedUsersRolesID() As System.Nullable(Of Integer)
        Get
            Return _lLimitedUsersRolesID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lLimitedUsersRolesID.Equals(value) = False) Then
                SendPropertyChanging()
                _lLimitedUsersRolesID = value
                SendPropertyChanged("lLimitedUsersRolesID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same nullable Int pattern as the neighbouring role and permission columns.
    ''' </summary>
    Private _lUsersRolesIDLimitedUser As System.Nullable(Of Integer)
    <Column(Storage:="_lUsersRolesIDLimitedUser", DbType:="Int")> _
    Public Property lUsersRolesIDLimitedUser() As System.Nullable(Of Integer)
        Get
            Return _lUsersRolesIDLimitedUser
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lUsersRolesIDLimitedUser.Equals(value) = False) Then
                SendPropertyChanging()
                _lUsersRolesIDLimitedUser = value
                SendPropertyChanged("lUsersRolesIDLimitedUser")
            End If
        End Set
    End Property
    Private _lRolesPermissionDefaultLimitedUser As System.Nullable(Of Integer)
    <Column(Storage:="_lRolesPermissionDefaultLimitedUser", DbType:="Int")> _
    Public Property lRolesPermissionDefaultLimitedUser() As System.Nullable(Of Integer)
        Get
            Return _lRolesPermissionDefaultLimitedUser
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lRolesPermissionDefaultLimitedUser.Equals(value) = False) Then
                SendPropertyChanging()
                _lRolesPermissionDefaultLimitedUser = value
                SendPropertyChanged("lRolesPermissionDefaultLimitedUser")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable Int stored as NULL when Nothing; the setter follows the same compare, notify,
    ''' assign, notify order.
    ''' </summary>
    Private _lAdminID As System.Nullable(Of Integer)
    <Column(Storage:="_lAdminID", DbType:="Int")> _
    Public Property lAdminID() As System.Nullable(Of Integer)
        Get
            Return _lAdminID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lAdminID.Equals(value) = False) Then
                SendPropertyChanging()
                _lAdminID = value
                SendPropertyChanged("lAdminID")
            End If
        End Set
    End Property
    Private _lAdminUsersRolesID As System.Nullable(Of Integer)
    <Column(Storage:="_lAdminUsersRolesID", DbType:="Int")> _
    Public Property lAdminUsersRolesID() As System.Nullable(Of Integer)
        Get
            Return _lAdminUsersRolesID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lAdminUsersRolesID.Equals(value) = False) Then
                SendPropertyChanging()
                _lAdminUsersRolesID = value
                SendPropertyChanged("lAdminUsersRolesID")
            End If
        End Set
    End Property
    Private _lUsersRolesIDAdmin As System.Nullable(Of Integer)
    <Column(Storage:="_lUsersRolesIDAdmin", DbType:="Int")> _
    Public Property lUsersRolesIDAdmin() As System.Nullable(Of Integer)
        Get
            Return _lUsersRolesIDAdmin
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lUsersRolesIDAdmin.Equals(value) = False) Then
                SendPropertyChanging()
                _lUsersRolesIDAdmin = value
                SendPropertyChanged("lUsersRolesIDAdmin")
            End If
        End Set
    End Property
    Private _lRolesPermissionDefaultAdmin As System.Nullable(Of Integer)
    <Column(Storage:="_lRolesPermissionDefaultAdmin", DbType:="Int")> _
    Public Property lRolesPermissionDefaultAdmin() As System.Nullable(Of Integer)
        Get
            Return _lRolesPermissionDefaultAdmin
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lRolesPermissionDefaultAdmin.Equals(value) = False) Then
                SendPropertyChanging()
                _lRolesPermissionDefaultAdmin = value
                SendPropertyChanged("lRolesPermissionDefaultAdmin")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Also present in the narrow class, so a status change made through either type writes the
    ''' same column.
    ''' </summary>
    Private _lAutoSignupStatusID As System.Nullable(Of Integer)
    <Column(Storage:="_lAutoSignupStatusID", DbType:="Int")> _
    Public Property lAutoSignupStatusID() As System.Nullable(Of Integer)
        Get
            Return _lAutoSignupStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lAutoSignupStatusID.Equals(value) = False) Then
                SendPropertyChanging()
                _lAutoSignupStatusID = value
                SendPropertyChanged("lAutoSignupStatusID")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable DateTime shared with the narrow class; it is subject to the same tick-only
    ''' comparison and DateTime precision loss.
    ''' </summary>
    Private _dtCompletedDate As System.Nullable(Of Date)
    <Column(Storage:="_dtCompletedDate", DbType:="DateTime")> _
    Public Property dtCompletedDate() As System.Nullable(Of Date)
        Get
            Return _dtCompletedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtCompletedDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtCompletedDate = value
                SendPropertyChanged("dtCompletedDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Present only in the wide class, so code working with the narrow type neither reads nor
    ''' writes it.
    ''' </summary>
    Private _dtAutoArchiveDate As System.Nullable(Of Date)
    <Column(Storage:="_dtAutoArchiveDate", DbType:="DateTime")> _
    Public Property dtAutoArchiveDate() As System.Nullable(Of Date)
        Get
            Return _dtAutoArchiveDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtAutoArchiveDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtAutoArchiveDate = value
                SendPropertyChanged("dtAutoArchiveDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable TinyInt shared with the narrow class; Nothing and 0 are distinct values.
    ''' </summary>
    Private _bytCompanyReviewed As System.Nullable(Of Byte)
    <Column(Storage:="_bytCompanyReviewed", DbType:="TinyInt")> _
    Public Property bytCompanyReviewed() As System.Nullable(Of Byte)
        Get
            Return _bytCompanyReviewed
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_bytCompanyReviewed.Equals(value) = False) Then
                SendPropertyChanging()
                _bytCompanyReviewed = value
                SendPropertyChanged("bytCompanyReviewed")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable TinyInt found only here. Setting 0 on a fresh instance raises both events because
    ''' the field starts as Nothing.
    ''' </summary>
    Private _bytLocationsReviewed As System.Nullable(Of Byte)
    <Column(Storage:="_bytLocationsReviewed", DbType:="TinyInt")> _
    Public Property bytLocationsReviewed() As System.Nullable(Of Byte)
        Get
            Return _bytLocationsReviewed
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_bytLocationsReviewed.Equals(value) = False) Then
                SendPropertyChanging()
                _bytLocationsReviewed = value
                SendPropertyChanged("bytLocationsReviewed")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same nullable TinyInt pattern, holding 0 to 255 or NULL.
    ''' </summary>
    Private _bytStorageLotsReviewed As System.Nullable(Of Byte)
    <Column(Storage:="_bytStorageLotsReviewed", DbType:="TinyInt")> _
    Public Property bytStorageLotsReviewed() As System.Nullable(Of Byte)
        Get
            Return _bytStorageLotsReviewed
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_bytStorageLotsReviewed.Equals(value) = False) Then
                SendPropertyChanging()
                _bytStorageLotsReviewed = value
                SendPropertyChanged("bytStorageLotsReviewed")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same nullable TinyInt pattern; the setter accepts any Byte without further checks.
    ''' </summary>
    Private _bytUsersReviewed As System.Nullable(Of Byte)
    <Column(Storage:="_bytUsersReviewed", DbType:="TinyInt")> _
    Public Property bytUsersReviewed() As System.Nullable(Of Byte)
        Get
            Return _bytUsersReviewed
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_bytUsersReviewed.Equals(value) = False) Then
                SendPropertyChanging()
                _bytUsersReviewed = value
                SendPropertyChanged("bytUsersReviewed")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Shared with the narrow class, so both types read and write the same stored value for a row.
    ''' </summary>
    Private _bytRCSetup As System.Nullable(Of Byte)
    <Column(Storage:="_bytRCSetup", DbType:="TinyInt")> _
    Public Property bytRCSetup() As System.Nullable(Of Byte)
        Get
            Return _bytRCSetup
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (_bytRCSetup.Equals(value) = False) Then
                SendPropertyChanging()
                _bytRCSetup = value
                SendPropertyChanged("bytRCSetup")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nullable DateTime shared with the narrow class, using tick-only equality.
    ''' </summary>
    Private _dtRCSetupDate As System.Nullable(Of Date)
    <Column(Storage:="_dtRCSetupDate", DbType:="DateTime")> _
    Public Property dtRCSetupDate() As System.Nullable(Of Date)
        Get
            Return _dtRCSetupDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtRCSetupDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtRCSetupDate = value
                SendPropertyChanged("dtRCSetupDate")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanged Interface"
    ''' <summary>
    ''' Tracking in the wide class works the same way as in the narrow one: this event fires before
    ''' each effective change.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A separate shared instance from the narrow class's, reused for every wide-class object
    ''' because it names no property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Called by every wide-class setter before it assigns. An override must still raise the event,
    ''' or tracked instances will not be recorded as changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the assignment with the exact property name; a new args object is allocated
    ''' only when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class
#End Region
