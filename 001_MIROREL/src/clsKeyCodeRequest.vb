' Maps a single SQL Server table, dbo.tblKeyCodeRequest, into LINQ to SQL through attributes, and
' supplies a DataContext that opens the connection and builds the mapping model. Both entity
' classes read their column layout from Table and Column attributes through the context's shared
' AttributeMappingSource. One class carries every column of the row. The other maps only the key
' and four identifier columns, for queries that need no more. Every mapped setter raises
' PropertyChanging before it stores a new value and PropertyChanged after it, and skips both when
' the value is unchanged. The change tracker of any DataContext holding these objects listens to
' those events to learn what to write on SubmitChanges.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports HelperFunctions
Imports Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel



''' <summary>
''' The Database attribute gives the database name to the attribute-based mapping model that every
''' constructor below is given.
''' </summary>
<Database(Name:="BrivaNo_Test")> _
Public Class KeyCodesExternalRequest_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared so that every context built without an explicit mapping source reuses one
    ''' AttributeMappingSource; it reads Table and Column attributes by reflection and caches the
    ''' model per context type instead of rebuilding it for each instance.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Takes its connection string from the application settings, so a context made this way always
    ''' targets whatever that setting holds at run time.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString8, mappingSource)
    End Sub
    ''' <summary>
    ''' The connection argument may be a full connection string; the shared attribute mapping is
    ''' still used, so only the target server or database changes.
    ''' </summary>
    Public Sub New(connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Wraps a caller-owned connection; the caller decides when it opens and closes, and the
    ''' context only uses it.
    ''' </summary>
    Public Sub New(connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter has the same name as the shared field and hides it here, so the caller's
    ''' mapping source is the one passed to the base class, not the attribute-based default.
    ''' </summary>
    Public Sub New(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Same hiding of the shared field as the string overload, for an existing connection object.
    ''' </summary>
    Public Sub New(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable builds its table from the mapping model for the requested entity type, so queries
    ''' on this property are translated from that type's Table and Column attributes; repeated calls
    ''' on the same context return the same tracked table.
    ''' </summary>
    Public ReadOnly Property tblKeyCodesExternalRequest_Alls() As System.Data.Linq.Table(Of tblKeyCodesExternalRequest_All)
        Get
            Return Me.GetTable(Of tblKeyCodesExternalRequest_All)()
        End Get
    End Property

End Class

''' <summary>
''' Full-row entity: each column of dbo.tblKeyCodeRequest appears as a backing field, a mapped
''' property and a change notification. No column is marked IsVersion, so all columns keep the
''' default update check, and an update compares each original value in its WHERE clause to detect
''' conflicting writes.
''' </summary>
<Table(Name:="dbo.tblKeyCodeRequest")> _
Public Class tblKeyCodeRequest_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object with an empty property name is reused for every PropertyChanging
    ''' event, so a changing notice says only that the object is about to change, not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing fields are named in each Column attribute's Storage, so LINQ to SQL writes loaded
    ''' values straight into them and bypasses the setters; loading a row therefore raises no change
    ''' events.
    ''' </summary>
    Private _sKeyCodeRequestID As String
    ''' <summary>
    ''' Value types mapped to NOT NULL columns are plain Integer; every other column uses a Nullable
    ''' type so a database NULL arrives as Nothing instead of failing materialization.
    ''' </summary>
    Private _lOCID As Integer
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _sAssignmentID As String
    Private _sKeyCodeRequestAssetID As String
    Private _lClientCompanyID As System.Nullable(Of Integer)
    Private _szClientName As String
    Private _szLegalOwnerName As String
    Private _lAssignmentTypeID As System.Nullable(Of Integer)
    Private _lAssignmentStatusID As System.Nullable(Of Integer)
    Private _szRequestUserNameTyped As String
    Private _lAuthorizedUsersID As System.Nullable(Of Integer)
    Private _lPurposeID As System.Nullable(Of Integer)
    Private _szNote As String
    Private _lKeyCodeRequestStatusID As System.Nullable(Of Integer)
    Private _lProcessingUserID As System.Nullable(Of Integer)
    Private _lCodeRequestedFromID As System.Nullable(Of Integer)
    ''' <summary>
    ''' Matches the TinyInt column, so only 0 through 255 can be stored.
    ''' </summary>
    Private _bytHistory As System.Nullable(Of Byte)
    Private _dtLastStatusChangeDate As System.Nullable(Of Date)
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    ''' <summary>
    ''' Matches the SmallInt column (Short, -32768 to 32767); it is a plain column here, and LINQ to
    ''' SQL gives it no special versioning role.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)
    Private _szRISCAllianceID As String
    Private _lKeyCodeProviderID As System.Nullable(Of Integer)
    Private _lKeyCodeRequestTypeID As System.Nullable(Of Integer)

    ''' <summary>
    ''' LINQ to SQL's change tracker subscribes to PropertyChanging to snapshot an entity before its
    ''' first edit; other listeners, such as data binding, can use PropertyChanged.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A public parameterless constructor is needed because LINQ to SQL creates an instance before
    ''' filling its storage fields from each result row.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1811:AvoidUncalledPrivateCode")> _
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The primary key gives the tracked object its identity in the context's cache; on an attached
    ''' entity, changing it is rejected when changes are submitted.
    ''' </summary>
    <Column(Storage:="_sKeyCodeRequestID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sKeyCodeRequestID() As String
        Get
            Return Me._sKeyCodeRequestID
        End Get
        Set
            ' The shared String.Equals handles Nothing on either side and compares ordinally:
            ' Nothing to Nothing raises nothing, while Nothing to an empty string counts as a
            ' change and raises both events.
            If String.Equals(Me._sKeyCodeRequestID, value) = false Then
                Me.SendPropertyChanging()
                Me._sKeyCodeRequestID = value
                Me.SendPropertyChanged("sKeyCodeRequestID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared Integer because the column is NOT NULL; a new object holds 0 until it is assigned.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' A plain Integer comparison; reassigning the current value, e.g. 5 over 5, skips both
            ' events, so the object is not marked as changed.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable column: Nothing in this property becomes NULL in the database and the reverse.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable.Equals treats two empty values as equal and an empty value as unequal to
            ' any number: Nothing over Nothing raises nothing, while Nothing over 0 raises both
            ' events and is written on submit.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like lOCID, a NOT NULL Int column, so the property cannot carry Nothing.
    ''' </summary>
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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
    ''' Char(36) is fixed length; the string comparison in the setter is exact, so any difference in
    ''' length or case counts as a change.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36)")> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If String.Equals(Me._sAssignmentID, value) = false Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Column(Storage:="_sKeyCodeRequestAssetID", DbType:="Char(36)")> _
    Public Property sKeyCodeRequestAssetID() As String
        Get
            Return Me._sKeyCodeRequestAssetID
        End Get
        Set
            If String.Equals(Me._sKeyCodeRequestAssetID, value) = false Then
                Me.SendPropertyChanging()
                Me._sKeyCodeRequestAssetID = value
                Me.SendPropertyChanged("sKeyCodeRequestAssetID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same nullable pattern as lORID.
    ''' </summary>
    <Column(Storage:="_lClientCompanyID", DbType:="Int")> _
    Public Property lClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lClientCompanyID
        End Get
        Set
            If (Me._lClientCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DbType text gives the column's width; the setter does not enforce it, so a longer string
    ''' goes through until the database handles the write.
    ''' </summary>
    <Column(Storage:="_szClientName", DbType:="VarChar(100)")> _
    Public Property szClientName() As String
        Get
            Return Me._szClientName
        End Get
        Set
            If String.Equals(Me._szClientName, value) = false Then
                Me.SendPropertyChanging()
                Me._szClientName = value
                Me.SendPropertyChanged("szClientName")
            End If
        End Set
    End Property

    <Column(Storage:="_szLegalOwnerName", DbType:="VarChar(100)")> _
    Public Property szLegalOwnerName() As String
        Get
            Return Me._szLegalOwnerName
        End Get
        Set
            If String.Equals(Me._szLegalOwnerName, value) = false Then
                Me.SendPropertyChanging()
                Me._szLegalOwnerName = value
                Me.SendPropertyChanged("szLegalOwnerName")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int")> _
    Public Property lAssignmentTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set
            If (Me._lAssignmentTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentStatusID", DbType:="Int")> _
    Public Property lAssignmentStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set
            If (Me._lAssignmentStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_szRequestUserNameTyped", DbType:="VarChar(100)")> _
    Public Property szRequestUserNameTyped() As String
        Get
            Return Me._szRequestUserNameTyped
        End Get
        Set
            If String.Equals(Me._szRequestUserNameTyped, value) = false Then
                Me.SendPropertyChanging()
                Me._szRequestUserNameTyped = value
                Me.SendPropertyChanged("szRequestUserNameTyped")
            End If
        End Set
    End Property

    <Column(Storage:="_lAuthorizedUsersID", DbType:="Int")> _
    Public Property lAuthorizedUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lAuthorizedUsersID
        End Get
        Set
            If (Me._lAuthorizedUsersID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lAuthorizedUsersID = value
                Me.SendPropertyChanged("lAuthorizedUsersID")
            End If
        End Set
    End Property

    <Column(Storage:="_lPurposeID", DbType:="Int")> _
    Public Property lPurposeID() As System.Nullable(Of Integer)
        Get
            Return Me._lPurposeID
        End Get
        Set
            If (Me._lPurposeID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lPurposeID = value
                Me.SendPropertyChanged("lPurposeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The longest text column here, at 1024 characters; like the other strings, the code applies
    ''' no length limit before a submit.
    ''' </summary>
    <Column(Storage:="_szNote", DbType:="VarChar(1024)")> _
    Public Property szNote() As String
        Get
            Return Me._szNote
        End Get
        Set
            If String.Equals(Me._szNote, value) = false Then
                Me.SendPropertyChanging()
                Me._szNote = value
                Me.SendPropertyChanged("szNote")
            End If
        End Set
    End Property

    <Column(Storage:="_lKeyCodeRequestStatusID", DbType:="Int")> _
    Public Property lKeyCodeRequestStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lKeyCodeRequestStatusID
        End Get
        Set
            If (Me._lKeyCodeRequestStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lKeyCodeRequestStatusID = value
                Me.SendPropertyChanged("lKeyCodeRequestStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_lProcessingUserID", DbType:="Int")> _
    Public Property lProcessingUserID() As System.Nullable(Of Integer)
        Get
            Return Me._lProcessingUserID
        End Get
        Set
            If (Me._lProcessingUserID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lProcessingUserID = value
                Me.SendPropertyChanged("lProcessingUserID")
            End If
        End Set
    End Property

    <Column(Storage:="_lCodeRequestedFromID", DbType:="Int")> _
    Public Property lCodeRequestedFromID() As System.Nullable(Of Integer)
        Get
            Return Me._lCodeRequestedFromID
        End Get
        Set
            If (Me._lCodeRequestedFromID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lCodeRequestedFromID = value
                Me.SendPropertyChanged("lCodeRequestedFromID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Byte comparison through Nullable.Equals treats Nothing and 0 as different values.
    ''' </summary>
    <Column(Storage:="_bytHistory", DbType:="TinyInt")> _
    Public Property bytHistory() As System.Nullable(Of Byte)
        Get
            Return Me._bytHistory
        End Get
        Set
            If (Me._bytHistory.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._bytHistory = value
                Me.SendPropertyChanged("bytHistory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date values compare by ticks, so a value that differs only below a second still counts as a
    ''' change and raises both events.
    ''' </summary>
    <Column(Storage:="_dtLastStatusChangeDate", DbType:="DateTime")> _
    Public Property dtLastStatusChangeDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastStatusChangeDate
        End Get
        Set
            If (Me._dtLastStatusChangeDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtLastStatusChangeDate = value
                Me.SendPropertyChanged("dtLastStatusChangeDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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

    ''' <summary>
    ''' With dtInsertDate, szLastUpdateID and dtLastUpdateDate these are ordinary columns; nothing
    ''' in this class fills them, so they are written only if a caller sets them.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If String.Equals(Me._szInsertID, value) = false Then
                Me.SendPropertyChanging()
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
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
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
        Set
            If String.Equals(Me._szLastUpdateID, value) = false Then
                Me.SendPropertyChanging()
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
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' It keeps the default update check with every other column; the setter treats it like any
    ''' other value and does not increment it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' String column compared with the shared String.Equals, the same as the other text properties.
    ''' </summary>
    <Column(Storage:="_szRISCAllianceID", DbType:="VarChar(50)")> _
    Public Property szRISCAllianceID() As String
        Get
            Return Me._szRISCAllianceID
        End Get
        Set
            If String.Equals(Me._szRISCAllianceID, value) = false Then
                Me.SendPropertyChanging()
                Me._szRISCAllianceID = value
                Me.SendPropertyChanged("szRISCAllianceID")
            End If
        End Set
    End Property

    <Column(Storage:="_lKeyCodeProviderID", DbType:="Int")> _
    Public Property lKeyCodeProviderID() As System.Nullable(Of Integer)
        Get
            Return Me._lKeyCodeProviderID
        End Get
        Set
            If (Me._lKeyCodeProviderID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lKeyCodeProviderID = value
                Me.SendPropertyChanged("lKeyCodeProviderID")
            End If
        End Set
    End Property

    <Column(Storage:="_lKeyCodeRequestTypeID", DbType:="Int")> _
    Public Property lKeyCodeRequestTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lKeyCodeRequestTypeID
        End Get
        Set
            If (Me._lKeyCodeRequestTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._lKeyCodeRequestTypeID = value
                Me.SendPropertyChanged("lKeyCodeRequestTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Called by every setter before the field changes, so subscribers still see the old value; the
    ''' shared empty args mean no allocation per call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB generates for the event; testing
        ' it directly avoids raising when nobody is subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field is updated, with the property's name so listeners can tell which
    ''' value changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The check skips building a new PropertyChangedEventArgs when there are no subscribers,
        ' which saves an allocation on every assignment.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
''' <summary>
''' Maps the same table as the full-row class but only five of its columns, so queries through this
''' type select just these columns and objects of this type carry no other data. It uses the same
''' key, so its rows are identified by the same value as the full-row class.
''' </summary>
<Table(Name:="dbo.tblKeyCodeRequest")> _
Public Class tblKeyCodeRequest_Count
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Same reuse of one empty-named changing argument as in the full-row class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' These five fields have the same names and types as the matching fields of the full-row
    ''' class, so the two can be mapped from the same result columns.
    ''' </summary>
    Private _sKeyCodeRequestID As String
    Private _lOCID As Integer
    Private _lOLID As Integer
    Private _sAssignmentID As String
    Private _sKeyCodeRequestAssetID As String

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create instances while reading rows.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1811:AvoidUncalledPrivateCode")> _
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The key that identifies this object in the context's cache; the same rules as in the
    ''' full-row class apply to changing it.
    ''' </summary>
    <Column(Storage:="_sKeyCodeRequestID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sKeyCodeRequestID() As String
        Get
            Return Me._sKeyCodeRequestID
        End Get
        Set
            ' The comparison handles Nothing on either side and raises events only on a real
            ' difference.
            If String.Equals(Me._sKeyCodeRequestID, value) = false Then
                Me.SendPropertyChanging()
                Me._sKeyCodeRequestID = value
                Me.SendPropertyChanged("sKeyCodeRequestID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL Int column, so the value is a plain Integer and defaults to 0 on a new object.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same non-nullable pattern as lOCID.
    ''' </summary>
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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
    ''' Nullable Char(36) column; Nothing in the property becomes NULL in the database.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36)")> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If String.Equals(Me._sAssignmentID, value) = false Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last mapped column of this reduced type; it uses the same notify-on-change pattern.
    ''' </summary>
    <Column(Storage:="_sKeyCodeRequestAssetID", DbType:="Char(36)")> _
    Public Property sKeyCodeRequestAssetID() As String
        Get
            Return Me._sKeyCodeRequestAssetID
        End Get
        Set
            If String.Equals(Me._sKeyCodeRequestAssetID, value) = false Then
                Me.SendPropertyChanging()
                Me._sKeyCodeRequestAssetID = value
                Me.SendPropertyChanged("sKeyCodeRequestAssetID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fires before each field write so a tracking context can snapshot the original values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new argument object only when PropertyChanged has subscribers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
