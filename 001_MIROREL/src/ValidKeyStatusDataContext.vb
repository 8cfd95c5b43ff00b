' Maps two key-status tables onto LINQ to SQL entity classes that raise change notifications. One
' class carries only the ID and name of dbo.tblValidKeyStatus, and the other carries eleven mapped
' columns of dbo.tblValidKeyStatus2. When rows are read, the mapping writes each value straight
' into the private field named by Storage, so no events fire during loading. After that, every
' property setter follows the same order. It skips a value equal to the current one, raises
' PropertyChanging through SendPropertyChanging, writes the field, then raises PropertyChanged
' with the property's name through SendPropertyChanged.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' Only members with a Column attribute take part in queries against this table, so objects of this
''' class are filled with just the key and the name.
''' </summary>
<Table(Name:="dbo.tblValidKeyStatus")> _
Public Class tblValidKeyStatus_ListBox
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' The Column attribute below names this field as Storage, so the mapping writes it directly
    ''' when a row is loaded; assigning it in code would also skip the change events.
    ''' </summary>
    Private _lKeyStatusID As Integer

    Private _szKeyStatusName As String

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise, so a
    ''' setter allocates no event args; listeners learn that the object is about to change but not
    ''' which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' As the primary key, this value identifies the row when the object is updated or deleted
    ''' through a data context; its setter still raises events like any other column.
    ''' </summary>
    <Column(Storage:="_lKeyStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lKeyStatusID() As Integer
        Get
            Return Me._lKeyStatusID
        End Get
        Set(ByVal value As Integer)
            ' Plain integer comparison, so setting the same value, e.g. 3 over 3, returns without
            ' raising either event.
            If ((Me._lKeyStatusID = value) = False) Then
                ' PropertyChanging fires before the field is written, so a change-tracking
                ' listener such as a data context still sees the old value when it is notified.
                Me.SendPropertyChanging()
                Me._lKeyStatusID = value
                ' The string must match the property name exactly, because listeners such as
                ' bindings look the property up by this name.
                Me.SendPropertyChanged("lKeyStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False tells the mapping that the column holds no nulls; the setter itself stores
    ''' whatever value it is given.
    ''' </summary>
    <Column(Storage:="_szKeyStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szKeyStatusName() As String
        Get
            Return Me._szKeyStatusName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats two Nothing values as equal and compares ordinally,
            ' so "Open" replacing "open" counts as a change and raises both events, while Nothing
            ' replacing Nothing raises none.
            If String.Equals(Me._szKeyStatusName, value) = False Then
                Me.SendPropertyChanging()
                Me._szKeyStatusName = value
                Me.SendPropertyChanged("szKeyStatusName")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can add work around the notification; the event always
    ''' carries the shared empty-name args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic generates for the
        ' PropertyChanging event; it is Nothing while no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds fresh args on each call, because each one carries the name of the changed property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps every listed column of the second table, with columns that allow nulls held as Nullable(Of
''' T); it uses the same notification order as the class above.
''' </summary>
<Table(Name:="dbo.tblValidKeyStatus2")> _
Public Class tblValidKeyStatus2_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    Private _lKeyStatusID As Integer

    ''' <summary>
    ''' Nullable because the Int column has no NOT NULL; HasValue is False when the row holds a
    ''' database null.
    ''' </summary>
    Private _lIRepoClientCompanyID As System.Nullable(Of Integer)

    Private _szKeyStatusName As String

    Private _lKeyStatusFilter As Integer

    Private _iSequence As Short

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lKeyStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lKeyStatusID() As Integer
        Get
            Return Me._lKeyStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lKeyStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lKeyStatusID = value
                Me.SendPropertyChanged("lKeyStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_lIRepoClientCompanyID", DbType:="Int")> _
    Public Property lIRepoClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any number, so going from Nothing to 7 raises both events, while Nothing to
            ' Nothing raises none.
            If (Me._lIRepoClientCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lIRepoClientCompanyID = value
                Me.SendPropertyChanged("lIRepoClientCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_szKeyStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szKeyStatusName() As String
        Get
            Return Me._szKeyStatusName
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._szKeyStatusName, value) = False Then
                Me.SendPropertyChanging()
                Me._szKeyStatusName = value
                Me.SendPropertyChanged("szKeyStatusName")
            End If
        End Set
    End Property

    <Column(Storage:="_lKeyStatusFilter", DbType:="Int NOT NULL")> _
    Public Property lKeyStatusFilter() As Integer
        Get
            Return Me._lKeyStatusFilter
        End Get
        Set(ByVal value As Integer)
            If ((Me._lKeyStatusFilter = value) = False) Then
                Me.SendPropertyChanging()
                Me._lKeyStatusFilter = value
                Me.SendPropertyChanged("lKeyStatusFilter")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Short matches the SmallInt column, so only values from -32768 to 32767 can be held.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If String.Equals(Me._szInsertID, value) = False Then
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
        Set(ByVal value As System.Nullable(Of Date))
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
            If String.Equals(Me._szLastUpdateID, value) = False Then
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
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Same Nullable comparison as the other nullable columns, so writing an empty value
            ' over an empty value raises no events.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter in this class calls this first and SendPropertyChanged last, with the field
    ''' write between them.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
