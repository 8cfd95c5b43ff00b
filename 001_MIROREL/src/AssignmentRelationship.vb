''' <summary>
''' Maps LINQ to SQL classes onto the database named in the Database attribute: a DataContext
''' subclass that opens connections and hands out typed tables, and an entity class whose properties
''' mirror the columns of dbo.tblAssignmentPlacement. Queries built on a context's tables turn rows
''' into entity objects. The context then follows edits through the PropertyChanging and
''' PropertyChanged events that each setter raises, and SubmitChanges writes back the columns whose
''' values moved. Unless a constructor is given a mapping source, every constructor passes the same
''' shared attribute mapping source, so table and column names come from the attributes.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>
Public Class AssignmentRelationship_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once and shared by every context made through the constructors without a mappingSource
    ''' argument. AttributeMappingSource reads the Database, Table and Column attributes by
    ''' reflection, so that reflection is not repeated for each new context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' Reads the connection string from the project settings when the context is constructed,
        ' so a changed setting affects only contexts created afterwards.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Reuses an already created connection object instead of building one from a string, for
    ''' example a connection shared with other ADO.NET code.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter hides the shared field of the same name, so the caller's source
    ''' is the one passed on. A caller can therefore supply, for instance, an XmlMappingSource in
    ''' place of the attributes.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblAssignmentRelationship_Alls() As System.Data.Linq.Table(Of tblAssignmentRelationship_All)
        Get
            ' GetTable returns the Table for the given entity type. Queries composed on it run
            ' against the database only when they are enumerated.
            Return Me.GetTable(Of tblAssignmentRelationship_All)()
        End Get
    End Property
End Class

''' <summary>
''' Each instance stands for one row. NOT NULL integer and date columns use plain value types that
''' default to 0 and Date.MinValue. Nullable columns use Nullable, so a database NULL reads back as
''' Nothing.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentPlacement")>
Public Class tblAssignmentPlacement_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args object with an empty property name serves every PropertyChanging event,
    ''' so no allocation happens per change. Listeners therefore cannot tell from this event which
    ''' property is about to change and must use PropertyChanged for the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Each Column attribute names a backing field as its Storage. LINQ to SQL writes these fields
    ''' directly when loading rows, bypassing the setters, so no events fire while a row is being
    ''' read.
    ''' </summary>
    Private _lAssignmentPlacementID As Integer

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _szVendorID As String

    Private _lPlacementLevelID As Integer

    Private _lIntegrationPartnerID As Integer

    Private _sAccountID As String

    Private _sAssignmentID As String

    Private _sPreviousAssignmentID As String

    Private _lAssignmentRelationshipID As Integer

    Private _lAssignmentIdentity As System.Nullable(Of Integer)

    ''' <summary>
    ''' Left unset, this holds Date.MinValue, which lies below the lower bound of SQL Server's
    ''' datetime range, so an insert without assigning it fails on the server.
    ''' </summary>
    Private _dtOriginalAssignmentDate As Date

    Private _dtEstimatedFlipDate As System.Nullable(Of Date)

    Private _dtHoldUntilDate As System.Nullable(Of Date)

    Private _lPlacementStateID As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' SmallInt maps to Short, so values range from -32768 to 32767. The attribute sets no
    ''' IsVersion, so LINQ to SQL treats this as an ordinary column and neither generates nor bumps
    ''' it.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _szSourceCode As String

    Private _lPlacementSubLevelID As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' LINQ to SQL uses the primary key as the tracked object's identity and locates the row by it
    ''' on update and delete. No Column attribute here sets UpdateCheck, so under the default the
    ''' original value of every column also goes into the update's WHERE check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentPlacementID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lAssignmentPlacementID() As Integer
        Get
            Return Me._lAssignmentPlacementID
        End Get
        Set(ByVal value As Integer)
            ' Each setter compares before acting, so assigning the current value raises no events
            ' and the context sees no change. On a real change it raises PropertyChanging before
            ' the field is written and PropertyChanged after it. Change tracking relies on that
            ' order to capture the original state.
            If (Me._lAssignmentPlacementID <> value) Then
                Me.SendPropertyChanging()
                Me._lAssignmentPlacementID = value
                Me.SendPropertyChanged("lAssignmentPlacementID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If (Me._lOCID <> value) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal and treats Nothing versus any
            ' number as different. So setting Nothing over Nothing raises nothing, while going
            ' from Nothing to 0 raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If (Me._lOLID <> value) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVendorID", DbType:="VarChar(100)")>
    Public Property szVendorID() As String
        Get
            Return Me._szVendorID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally and
            ' case-sensitively. So Nothing to an empty string counts as a change, and so does
            ' "abc" to "ABC".
            If (String.Equals(Me._szVendorID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szVendorID = value
                Me.SendPropertyChanged("szVendorID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlacementLevelID", DbType:="Int NOT NULL")>
    Public Property lPlacementLevelID() As Integer
        Get
            Return Me._lPlacementLevelID
        End Get
        Set(ByVal value As Integer)
            If (Me._lPlacementLevelID <> value) Then
                Me.SendPropertyChanging()
                Me._lPlacementLevelID = value
                Me.SendPropertyChanged("lPlacementLevelID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int NOT NULL")>
    Public Property lIntegrationPartnerID() As Integer
        Get
            Return Me._lIntegrationPartnerID
        End Get
        Set(ByVal value As Integer)
            If (Me._lIntegrationPartnerID <> value) Then
                Me.SendPropertyChanging()
                Me._lIntegrationPartnerID = value
                Me.SendPropertyChanged("lIntegrationPartnerID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False marks the column non-nullable in the mapping, yet the setter still accepts
    ''' Nothing, so a value must be assigned before insert. Char(50) is fixed length, so the server
    ''' pads stored text to 50 characters. For example, "A12" comes back as "A12" followed by 47
    ''' spaces, and comparing it against an unpadded "A12" reports a difference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAccountID", DbType:="Char(50) NOT NULL", CanBeNull:=False)>
    Public Property sAccountID() As String
        Get
            Return Me._sAccountID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAccountID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAccountID = value
                Me.SendPropertyChanged("sAccountID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(36) pads the same way, to 36 characters, so only a value that is already 36 characters
    ''' long round-trips unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike sAssignmentID, this column allows NULL, so Nothing is written as a database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPreviousAssignmentID", DbType:="Char(36)")>
    Public Property sPreviousAssignmentID() As String
        Get
            Return Me._sPreviousAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sPreviousAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sPreviousAssignmentID = value
                Me.SendPropertyChanged("sPreviousAssignmentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentRelationshipID", DbType:="Int NOT NULL")>
    Public Property lAssignmentRelationshipID() As Integer
        Get
            Return Me._lAssignmentRelationshipID
        End Get
        Set(ByVal value As Integer)
            If (Me._lAssignmentRelationshipID <> value) Then
                Me.SendPropertyChanging()
                Me._lAssignmentRelationshipID = value
                Me.SendPropertyChanged("lAssignmentRelationshipID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int")>
    Public Property lAssignmentIdentity() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAssignmentIdentity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtOriginalAssignmentDate", DbType:="DateTime NOT NULL")>
    Public Property dtOriginalAssignmentDate() As Date
        Get
            Return Me._dtOriginalAssignmentDate
        End Get
        Set(ByVal value As Date)
            ' Date inequality compares full tick values, so two times that differ by less than SQL
            ' Server's datetime precision still count as a change here.
            If (Me._dtOriginalAssignmentDate <> value) Then
                Me.SendPropertyChanging()
                Me._dtOriginalAssignmentDate = value
                Me.SendPropertyChanged("dtOriginalAssignmentDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtEstimatedFlipDate", DbType:="DateTime")>
    Public Property dtEstimatedFlipDate() As System.Nullable(Of Date)
        Get
            Return Me._dtEstimatedFlipDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtEstimatedFlipDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtEstimatedFlipDate = value
                Me.SendPropertyChanged("dtEstimatedFlipDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtHoldUntilDate", DbType:="DateTime")>
    Public Property dtHoldUntilDate() As System.Nullable(Of Date)
        Get
            Return Me._dtHoldUntilDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtHoldUntilDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtHoldUntilDate = value
                Me.SendPropertyChanged("dtHoldUntilDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlacementStateID", DbType:="Int NOT NULL")>
    Public Property lPlacementStateID() As Integer
        Get
            Return Me._lPlacementStateID
        End Get
        Set(ByVal value As Integer)
            If (Me._lPlacementStateID <> value) Then
                Me.SendPropertyChanging()
                Me._lPlacementStateID = value
                Me.SendPropertyChanged("lPlacementStateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like sAccountID, this is Char(50) and comes back space-padded. Nothing in this class fills
    ''' the insert or update audit columns, so they hold only what callers assign.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="Char(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="Char(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSourceCode", DbType:="VarChar(50)")>
    Public Property szSourceCode() As String
        Get
            Return Me._szSourceCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szSourceCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._szSourceCode = value
                Me.SendPropertyChanged("szSourceCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlacementSubLevelID", DbType:="Int")>
    Public Property lPlacementSubLevelID() As System.Nullable(Of Integer)
        Get
            Return Me._lPlacementSubLevelID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPlacementSubLevelID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPlacementSubLevelID = value
                Me.SendPropertyChanged("lPlacementSubLevelID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised through SendPropertyChanging. A DataContext subscribes once it starts tracking an
    ''' entity, and data bindings may subscribe as well.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The handler check means an entity with no listeners does no event work. Because the
        ' method is Overridable, a subclass can intercept every change notification, but an
        ' override that skips the raise hides edits from the context's tracking.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            ' A new args object carries the property name on each call, so listeners learn which
            ' column changed, unlike the shared empty args used for the changing event.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
