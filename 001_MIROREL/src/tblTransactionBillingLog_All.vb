' Maps one row of dbo.tblTransactionBillingLog to an object that a LINQ to SQL DataContext can
' load, track and save, with 14 mapped columns keyed by a 36-character log ID. Every setter runs
' the same steps: skip when the new value equals the stored one, otherwise raise PropertyChanging,
' overwrite the field and raise PropertyChanged with the property name. Loaded rows are written
' straight into the private fields named by each Column Storage setting, so only assignments made
' after loading raise events.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Only members carrying a Column attribute are read from or written to this table; each Storage
''' name must match its private field exactly.
''' </summary>
<Table(Name:="dbo.tblTransactionBillingLog")> _
Public Class tblTransactionBillingLog_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by all instances; because its property name is empty, a PropertyChanging handler
    ''' cannot tell which column is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private _sTransactionBillingLogID As String
    Private _lOCID As Integer
    Private _lORID As Nullable(Of Integer)
    Private _lOLID As Integer
    Private _sAssignmentID As String
    Private _lTransactionTypeID As Integer
    Private _szTransactionNote As String
    Private _cTotalChange As Nullable(Of Decimal)
    Private _dtLastSyncDate As Nullable(Of DateTime)
    Private _szInsertID As String
    Private _dtInsertDate As Nullable(Of DateTime)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As Nullable(Of DateTime)
    Private _iConcurrencyID As Nullable(Of Int16)

    ''' <summary>
    ''' The DataContext identifies the row by this key; SQL Server pads a value shorter than 36
    ''' characters with trailing spaces, so a value read back may differ from the one assigned.
    ''' </summary>
    <Column(Storage:="_sTransactionBillingLogID", DbType:="Char(36) NOT NULL", IsPrimaryKey:=True, CanBeNull:=False)> _
    Public Property sTransactionBillingLogID() As String
        Get
            Return Me._sTransactionBillingLogID
        End Get
        Set(ByVal value As String)
            ' String.Equals accepts Nothing on either side and compares ordinally, so a change of
            ' case alone raises both events.
            If (String.Equals(Me._sTransactionBillingLogID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sTransactionBillingLogID = value
                Me.SendPropertyChanged("sTransactionBillingLogID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' A new object starts with 0 here, so assigning 0 before any other value raises no
            ' events.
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
            ' Nullable.Equals treats Nothing and Nothing as equal but Nothing and 0 as different,
            ' so moving from Nothing to 0 raises both events.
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

    ''' <summary>
    ''' Unlike the key, this Char(36) column accepts Nothing; a value shorter than 36 characters is
    ''' padded with trailing spaces when stored.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36)")> _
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
    ''' The 2048-character limit is not checked here; only the database enforces it.
    ''' </summary>
    <Column(Storage:="_szTransactionNote", DbType:="VarChar(2048)")> _
    Public Property szTransactionNote() As String
        Get
            Return Me._szTransactionNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szTransactionNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szTransactionNote = value
                Me.SendPropertyChanged("szTransactionNote")
            End If
        End Set
    End Property

    <Column(Storage:="_cTotalChange", DbType:="Money")> _
    Public Property cTotalChange() As Nullable(Of Decimal)
        Get
            Return Me._cTotalChange
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Decimals compare by value, so changing 10.5 to 10.50 raises no events, while Nothing
            ' to 0 does.
            If (Me._cTotalChange.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cTotalChange = value
                Me.SendPropertyChanged("cTotalChange")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of DateTime)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' Nullable(Of DateTime).Equals compares ticks, so two times one millisecond apart
            ' count as a change.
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
            ' The 50-character limit is not checked here; the setter only skips equal strings.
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
            ' Nothing in this class increments this value; it changes only when assigned, within
            ' the Int16 range of -32768 to 32767.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property


    Protected Overridable Sub SendPropertyChanging()
        ' Nothing is raised when no handler is attached, such as on an object no DataContext is
        ' tracking.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Each call builds new event args holding the literal name passed by the setter, which
            ' must stay in step with the property's actual name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
