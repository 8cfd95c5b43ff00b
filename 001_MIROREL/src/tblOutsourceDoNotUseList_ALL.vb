''' <summary>
''' Maps each public property of this LINQ to SQL entity to one column of
''' dbo.tblOutsourceDoNotUseList, and keeps the value in the private field named by the attribute's
''' Storage. Every setter first compares the incoming value with the stored one. Only when they
''' differ does it call SendPropertyChanging, write the field, then call SendPropertyChanged with
''' the property's name. Assigning an unchanged value therefore raises no events and leaves change
''' tracking untouched. The row is identified by sOutsourceDoNotUseListID, a fixed 36-character key.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.tblOutsourceDoNotUseList")>
Public Class tblOutsourceDoNotUseList_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Backs the primary key, a Char(36) NOT NULL column, so a row needs this set before it is
    ''' stored; the field itself starts as Nothing.
    ''' </summary>
    Private _sOutsourceDoNotUseListID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable because its Int column allows NULL, unlike the NOT NULL integer columns around it,
    ''' which map to plain Integer and default to 0.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lRelatedOutsourceUsersID As Integer

    Private _lClientCompanyID As Integer

    Private _szNote As String

    ''' <summary>
    ''' Despite its prefix this holds a nullable Integer mapped to an Int column; the setter applies
    ''' no range check, so any Integer or Nothing is accepted.
    ''' </summary>
    Private _bytDisabled As System.Nullable(Of Integer)

    Private _dtLastSyncDate As System.Nullable(Of System.DateTime)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of System.DateTime)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' SmallInt column held as a nullable Short; nothing in this class changes it except its own
    ''' setter.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)


    ''' <summary>
    ''' Raised before a backing field is overwritten, always with the shared args that carry an
    ''' empty property name.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged


    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' CanBeNull False and IsPrimaryKey mark this as the column that identifies the row.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_sOutsourceDoNotUseListID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sOutsourceDoNotUseListID() As String
        Get
            Return Me._sOutsourceDoNotUseListID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
            ' count as different, so replacing Nothing with "" raises both events.
            If (String.Equals(Me._sOutsourceDoNotUseListID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sOutsourceDoNotUseListID = value
                Me.SendPropertyChanged("sOutsourceDoNotUseListID")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Comparing the equality result with False is the same as a not-equal test; setting 5
            ' over 5 does nothing, while setting 6 over 5 raises both events.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, but an empty value and 0 as
            ' different, so going from Nothing to 0 raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_lRelatedOutsourceUsersID", DbType:="Int NOT NULL")>
    Public Property lRelatedOutsourceUsersID() As Integer
        Get
            Return Me._lRelatedOutsourceUsersID
        End Get
        Set
            If ((Me._lRelatedOutsourceUsersID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lRelatedOutsourceUsersID = value
                Me.SendPropertyChanged("lRelatedOutsourceUsersID")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set
            If ((Me._lClientCompanyID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' The column holds up to 4096 characters; the setter does not check length, so a longer note
    ''' is passed on unchanged.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_szNote", DbType:="VarChar(4096)")>
    Public Property szNote() As String
        Get
            Return Me._szNote
        End Get
        Set
            If (String.Equals(Me._szNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szNote = value
                Me.SendPropertyChanged("szNote")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_bytDisabled", DbType:="Int")>
    Public Property bytDisabled() As System.Nullable(Of Integer)
        Get
            Return Me._bytDisabled
        End Get
        Set
            ' Same Nullable comparison as lORID: Nothing to 0 counts as a change, 1 to 1 does not.
            If (Me._bytDisabled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytDisabled = value
                Me.SendPropertyChanged("bytDisabled")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' DateTime equality compares ticks only, so two values with the same ticks but a
            ' different Kind count as equal and raise no events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' VarChar(30) column; no length is enforced here.
    ''' </summary>
    <System.Data.Linq.Mapping.Column(Storage:="_szInsertID", DbType:="VarChar(30)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property


    <System.Data.Linq.Mapping.Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            ' A Short comparison, so 1 and 1 are equal and raise nothing, while Nothing to 1
            ' raises both events.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Runs before the field is written, so a handler still reads the old value through the
    ''' property getter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Skips raising when no handler is attached; the PropertyChangingEvent backing field is
        ' Nothing until one subscribes.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


    ''' <summary>
    ''' Runs after the write with the property's name, so a handler reading that property sees the
    ''' new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A fresh args object is built on every call because each carries a different property
            ' name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub


    ''' <summary>
    ''' One shared instance serves every PropertyChanging raise on every entity; its name is
    ''' String.Empty, so a handler cannot tell from it which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

End Class
