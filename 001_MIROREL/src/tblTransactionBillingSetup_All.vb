' Maps one row of dbo.tblTransactionBillingSetup to an object that a LINQ to SQL DataContext can
' load, track and save, with 12 mapped columns keyed by a 36-character setup ID. Each setter
' compares the incoming value with its private field and, only on a difference, raises
' PropertyChanging, stores the value, then raises PropertyChanged naming the property. Rows loaded
' from the database go straight into the fields named by each Column Storage setting, so only
' assignments made after loading produce events.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The class is bound to this table only through these attributes; members without a Column
''' attribute would not be stored.
''' </summary>
<Table(Name:="dbo.tblTransactionBillingSetup")> _
Public Class tblTransactionBillingSetup_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every PropertyChanging call across all instances, so the event never names the
    ''' member that is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private _sTransactionBillingSetupID As String
    Private _lOCID As Integer
    Private _lORID As Nullable(Of Integer)
    Private _lOLID As Integer
    Private _lTransactionTypeID As Integer
    Private _cTransactionAmount As String
    Private _dtLastSyncDate As Nullable(Of DateTime)
    Private _szInsertID As String
    Private _dtInsertDate As Nullable(Of DateTime)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As Nullable(Of DateTime)
    Private _iConcurrencyID As Nullable(Of Int16)

    ''' <summary>
    ''' This key identifies the row to the DataContext; a value shorter than 36 characters is padded
    ''' with spaces by the Char column.
    ''' </summary>
    <Column(Storage:="_sTransactionBillingSetupID", DbType:="Char(36) NOT NULL", IsPrimaryKey:=True, CanBeNull:=False)> _
    Public Property sTransactionBillingSetupID() As String
        Get
            Return Me._sTransactionBillingSetupID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sTransactionBillingSetupID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sTransactionBillingSetupID = value
                Me.SendPropertyChanged("sTransactionBillingSetupID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' The field starts at 0, so assigning 0 to a new object raises no events.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nothing and 0 are different here: setting 0 on a new object, whose lORID starts as
            ' Nothing, raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTransactionTypeID", DbType:="Int NOT NULL")> _
    Public Property lTransactionTypeID() As Integer
        Get
            Return Me._lTransactionTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lTransactionTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lTransactionTypeID = value
                Me.SendPropertyChanged("lTransactionTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The amount is held as text in a VarChar(2048) column, so comparisons are by characters: "10"
    ''' to "10.00" counts as a change, and nothing here checks that the text is a number.
    ''' </summary>
    <Column(Storage:="_cTransactionAmount", DbType:="VarChar(2048)")> _
    Public Property cTransactionAmount() As String
        Get
            Return Me._cTransactionAmount
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._cTransactionAmount, value) = False) Then
                Me.SendPropertyChanging()
                Me._cTransactionAmount = value
                Me.SendPropertyChanged("cTransactionAmount")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' Two DateTime values count as equal only when their ticks match, and Nothing equals
            ' only Nothing.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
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
            ' String.Equals handles Nothing on either side; the 50-character limit is enforced
            ' only by the database.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Nullable(Of DateTime)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (Me._dtInsertDate.Equals(value) = False) Then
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
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Nullable(Of Int16)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Int16))
            ' No code in this class updates this value; it changes only through this setter and
            ' must fit the Int16 range of -32768 to 32767.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property


    Protected Overridable Sub SendPropertyChanging()
        ' Raises nothing when no handler is attached; when one is, it fires before the field is
        ' overwritten so the old value is still readable.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' A new args object is made per call, carrying the name the setter passes as a string
        ' literal.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
