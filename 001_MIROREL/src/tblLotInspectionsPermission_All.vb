' Maps each row of dbo.tblLotInspectionsPermission to a tblLotInspectionsPermission_All object
' that LINQ to SQL can load, track and write back. Its primary key is an IDENTITY column that the
' database fills on insert and AutoSync copies back into the object. Every setter follows one
' order: skip if the value is unchanged, call the partial Changing hook, raise PropertyChanging
' with shared empty-name arguments, store the field, raise PropertyChanged with the property name,
' then call the Changed hook. The context reads and writes the private fields named by Storage
' directly, so loading a row runs no setter and raises no events.
#Region "tblLotInspectionsPermission"
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblLotInspectionsPermission")>  _
Partial Public Class tblLotInspectionsPermission_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every PropertyChanging raise, with an empty name, so no allocation happens per
    ''' change and handlers learn only that something on this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the identity key. It is 0 on a new object until SubmitChanges inserts the
    ''' row and the generated value is copied in.
    ''' </summary>
    Private _lLotInspectionPermissionID As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Non-nullable here, matching an Int NOT NULL column, unlike the nullable lORID on
    ''' tblMacro_All. A new object starts at 0, and NULL cannot be expressed.
    ''' </summary>
    Private _lORID As Integer
    
    ''' <summary>
    ''' Also Int NOT NULL, so it defaults to 0 until set and is always sent as a number.
    ''' </summary>
    Private _lLotInspectionID As Integer
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Nullable Integer: Nothing maps to NULL and is distinct from 0.
    ''' </summary>
    Private _lCompanyLotLocationID As System.Nullable(Of Integer)
    
    Private _dtPurchaseDate As System.Nullable(Of Date)
    
    Private _dtExpirationDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Nullable Byte for a TinyInt column, so values run from 0 to 255 and Nothing stays distinct
    ''' from 0.
    ''' </summary>
    Private _bytNotificationSent As System.Nullable(Of Byte)
    
    Private _dtNotificationSentDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Nullable Decimal for a Money column, which SQL Server stores with four decimal places. More
    ''' precise values are rounded by the database.
    ''' </summary>
    Private _cFee As System.Nullable(Of Decimal)
    
    Private _lBillingTypeID As System.Nullable(Of Integer)
    
    Private _dtBillingStart As System.Nullable(Of Date)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnlLotInspectionPermissionIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnlLotInspectionPermissionIDChanged()
    End Sub
    Partial Private Sub OnlOCIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnlOCIDChanged()
    End Sub
    Partial Private Sub OnlOLIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlOLIDChanged()
    End Sub
    Partial Private Sub OnlORIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnlORIDChanged()
    End Sub
    Partial Private Sub OnlLotInspectionIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnlLotInspectionIDChanged()
    End Sub
    Partial Private Sub OndtInsertDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtInsertDateChanged()
    End Sub
    Partial Private Sub OnszInsertIDChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnszInsertIDChanged()
    End Sub
    Partial Private Sub OndtLastUpdateDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastUpdateDateChanged()
    End Sub
    Partial Private Sub OnszLastUpdateIDChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnszLastUpdateIDChanged()
    End Sub
    Partial Private Sub OndtLastSyncDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastSyncDateChanged()
    End Sub
    Partial Private Sub OniConcurrencyIDChanging(ByVal value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OniConcurrencyIDChanged()
    End Sub
    Partial Private Sub OnlCompanyLotLocationIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlCompanyLotLocationIDChanged()
    End Sub
    Partial Private Sub OndtPurchaseDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtPurchaseDateChanged()
    End Sub
    Partial Private Sub OndtExpirationDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtExpirationDateChanged()
    End Sub
    Partial Private Sub OnbytNotificationSentChanging(ByVal value As System.Nullable(Of Byte))
    End Sub
    Partial Private Sub OnbytNotificationSentChanged()
    End Sub
    Partial Private Sub OndtNotificationSentDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtNotificationSentDateChanged()
    End Sub
    Partial Private Sub OncFeeChanging(ByVal value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OncFeeChanged()
    End Sub
    Partial Private Sub OnlBillingTypeIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlBillingTypeIDChanged()
    End Sub
    Partial Private Sub OndtBillingStartChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtBillingStartChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' Runs for objects created in code and for rows the context materialises; OnCreated fires in
    ''' both.
    ''' </summary>
    Public Sub New()
        MyBase.New
        OnCreated
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated tells the context not to send this column on insert. AutoSync OnInsert then
    ''' copies the database's value into _lLotInspectionPermissionID through Storage, bypassing this
    ''' setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotInspectionPermissionID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lLotInspectionPermissionID() As Integer
        Get
            Return Me._lLotInspectionPermissionID
        End Get
        Set
            ' Assigning the current value, such as 42 over 42, returns here without any hook or
            ' event, so the object is not marked modified.
            If ((Me._lLotInspectionPermissionID = value)  _
                        = false) Then
                ' The hook sees the old field and the new value before anything is announced.
                Me.OnlLotInspectionPermissionIDChanging(value)
                ' Must precede the assignment: the change tracker snapshots the original values on
                ' the first PropertyChanging it receives, and a later raise would capture the new
                ' value instead.
                Me.SendPropertyChanging
                Me._lLotInspectionPermissionID = value
                Me.SendPropertyChanged("lLotInspectionPermissionID")
                Me.OnlLotInspectionPermissionIDChanged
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
                Me.OnlOCIDChanging(value)
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
                Me.OnlOCIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            ' Nothing to 12 fires the full sequence, 12 to 12 does nothing, and 12 to Nothing
            ' fires it again.
            If (Me._lOLID.Equals(value) = false) Then
                Me.OnlOLIDChanging(value)
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
                Me.OnlOLIDChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int NOT NULL mapped to a plain Integer, so a new object sends 0 unless it is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int NOT NULL")>  _
    Public Property lORID() As Integer
        Get
            Return Me._lORID
        End Get
        Set
            If ((Me._lORID = value)  _
                        = false) Then
                Me.OnlORIDChanging(value)
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
                Me.OnlORIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotInspectionID", DbType:="Int NOT NULL")>  _
    Public Property lLotInspectionID() As Integer
        Get
            Return Me._lLotInspectionID
        End Get
        Set
            If ((Me._lLotInspectionID = value)  _
                        = false) Then
                Me.OnlLotInspectionIDChanging(value)
                Me.SendPropertyChanging
                Me._lLotInspectionID = value
                Me.SendPropertyChanged("lLotInspectionID")
                Me.OnlLotInspectionIDChanged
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' Ordinal comparison that handles Nothing: "" replacing Nothing is a change, and "abc"
            ' to "ABC" is a change.
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.OnszInsertIDChanging(value)
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
                Me.OnszInsertIDChanged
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' Compared by ticks through Nullable.Equals, so a value differing only in DateTime
            ' Kind is treated as unchanged.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.OndtLastSyncDateChanging(value)
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
                Me.OndtLastSyncDateChanged
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLotLocationID", DbType:="Int")>  _
    Public Property lCompanyLotLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLotLocationID
        End Get
        Set
            If (Me._lCompanyLotLocationID.Equals(value) = false) Then
                Me.OnlCompanyLotLocationIDChanging(value)
                Me.SendPropertyChanging
                Me._lCompanyLotLocationID = value
                Me.SendPropertyChanged("lCompanyLotLocationID")
                Me.OnlCompanyLotLocationIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPurchaseDate", DbType:="DateTime")>  _
    Public Property dtPurchaseDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPurchaseDate
        End Get
        Set
            ' Each date setter checks only its own field; the class keeps no ordering between
            ' dtPurchaseDate, dtExpirationDate and dtBillingStart.
            If (Me._dtPurchaseDate.Equals(value) = false) Then
                Me.OndtPurchaseDateChanging(value)
                Me.SendPropertyChanging
                Me._dtPurchaseDate = value
                Me.SendPropertyChanged("dtPurchaseDate")
                Me.OndtPurchaseDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtExpirationDate", DbType:="DateTime")>  _
    Public Property dtExpirationDate() As System.Nullable(Of Date)
        Get
            Return Me._dtExpirationDate
        End Get
        Set
            If (Me._dtExpirationDate.Equals(value) = false) Then
                Me.OndtExpirationDateChanging(value)
                Me.SendPropertyChanging
                Me._dtExpirationDate = value
                Me.SendPropertyChanged("dtExpirationDate")
                Me.OndtExpirationDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNotificationSent", DbType:="TinyInt")>  _
    Public Property bytNotificationSent() As System.Nullable(Of Byte)
        Get
            Return Me._bytNotificationSent
        End Get
        Set
            ' Nothing and 0 are different here, so storing 0 over Nothing raises both events.
            If (Me._bytNotificationSent.Equals(value) = false) Then
                Me.OnbytNotificationSentChanging(value)
                Me.SendPropertyChanging
                Me._bytNotificationSent = value
                Me.SendPropertyChanged("bytNotificationSent")
                Me.OnbytNotificationSentChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtNotificationSentDate", DbType:="DateTime")>  _
    Public Property dtNotificationSentDate() As System.Nullable(Of Date)
        Get
            Return Me._dtNotificationSentDate
        End Get
        Set
            If (Me._dtNotificationSentDate.Equals(value) = false) Then
                Me.OndtNotificationSentDateChanging(value)
                Me.SendPropertyChanging
                Me._dtNotificationSentDate = value
                Me.SendPropertyChanged("dtNotificationSentDate")
                Me.OndtNotificationSentDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cFee", DbType:="Money")>  _
    Public Property cFee() As System.Nullable(Of Decimal)
        Get
            Return Me._cFee
        End Get
        Set
            ' Decimal equality goes by numeric value. Replacing 1.5 with 1.50 counts as unchanged,
            ' so no hooks or events run and the stored scale stays as it was.
            If (Me._cFee.Equals(value) = false) Then
                Me.OncFeeChanging(value)
                Me.SendPropertyChanging
                Me._cFee = value
                Me.SendPropertyChanged("cFee")
                Me.OncFeeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillingTypeID", DbType:="Int")>  _
    Public Property lBillingTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lBillingTypeID
        End Get
        Set
            ' Like the other nullable setters, Nothing over Nothing is a no-op, while any switch
            ' between Nothing and a number is a change.
            If (Me._lBillingTypeID.Equals(value) = false) Then
                Me.OnlBillingTypeIDChanging(value)
                Me.SendPropertyChanging
                Me._lBillingTypeID = value
                Me.SendPropertyChanged("lBillingTypeID")
                Me.OnlBillingTypeIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtBillingStart", DbType:="DateTime")>  _
    Public Property dtBillingStart() As System.Nullable(Of Date)
        Get
            Return Me._dtBillingStart
        End Get
        Set
            If (Me._dtBillingStart.Equals(value) = false) Then
                Me.OndtBillingStartChanging(value)
                Me.SendPropertyChanging
                Me._dtBillingStart = value
                Me.SendPropertyChanged("dtBillingStart")
                Me.OndtBillingStartChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The data context subscribes here to learn which objects to include in the next
    ''' SubmitChanges.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Carries the property name, so listeners can react to a single column.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field VB keeps for the event; with no
    ''' subscribers, the raise is skipped. Subclasses may override this to observe every change
    ''' before it happens.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds fresh arguments each time because the name differs per property; a subclass override
    ''' can intercept every completed change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region
