' LINQ to SQL entity for dbo.tblValidChildBusinessRules. Each child rule row holds its rule text,
' a sort sequence, the integer ID of its master rule, audit and sync stamps, a concurrency number
' and a string key. The DataContext fills the private Storage fields directly when materialising
' rows, so loading raises no events. Setters raise PropertyChanging, store, then raise
' PropertyChanged, and only on a real change. This lets the change tracker capture originals and,
' on SubmitChanges, send an UPDATE setting only the edited columns.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblValidChildBusinessRules")> _
Public Class tblValidChildBusinessRule_ALL
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty name is used for all changing events, so handlers
    ''' learn that something is changing but not which column.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Primary key, not database-generated; inserts send the value the code assigned, and a new
    ''' object starts at 0.
    ''' </summary>
    Private _lChildBusinessRuleID As Integer

    ''' <summary>
    ''' Declared VarChar(1024) without NOT NULL, so Nothing is a valid value and is stored as NULL.
    ''' </summary>
    Private _szChildBusinessRule As String

    Private _iSequence As Short

    ''' <summary>
    ''' Plain integer reference to a master rule, NOT NULL in the mapping. No Association is mapped,
    ''' so the master row is never loaded through this class, and an unset value stays 0.
    ''' </summary>
    Private _lMasterBusinessRuleID As Integer

    ''' <summary>
    ''' Nullable audit and sync stamps: Nothing maps to NULL in both directions.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable SmallInt with no IsVersion flag, so this class never increments it. Under the
    ''' default UpdateCheck.Always, its original value is compared in the WHERE of an update like
    ''' every other column.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Nullable VarChar(50) string, with no uniqueness or key role in this mapping.
    ''' </summary>
    Private _szKey As String

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lChildBusinessRuleID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lChildBusinessRuleID() As Integer
        Get
            Return Me._lChildBusinessRuleID
        End Get
        Set(ByVal value As Integer)
            ' Integer compare: reassigning the stored ID raises no events, so the row is not
            ' marked modified.
            If ((Me._lChildBusinessRuleID = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._lChildBusinessRuleID = value
                Me.SendPropertyChanged("lChildBusinessRuleID")
            End If
        End Set
    End Property

    <Column(Storage:="_szChildBusinessRule", DbType:="VarChar(1024)")> _
    Public Property szChildBusinessRule() As String
        Get
            Return Me._szChildBusinessRule
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals is ordinal and takes Nothing on either side. Nothing over
            ' Nothing is no change, while Nothing over "" or "A" over "a" is a change.
            If (String.Equals(Me._szChildBusinessRule, value) = False) Then
                Me.SendPropertyChanging()
                Me._szChildBusinessRule = value
                Me.SendPropertyChanged("szChildBusinessRule")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_lMasterBusinessRuleID", DbType:="Int NOT NULL")> _
    Public Property lMasterBusinessRuleID() As Integer
        Get
            Return Me._lMasterBusinessRuleID
        End Get
        Set(ByVal value As Integer)
            ' Changing the master ID moves this child to another master only once SubmitChanges
            ' writes it. Nothing here checks that the master exists.
            If ((Me._lMasterBusinessRuleID = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._lMasterBusinessRuleID = value
                Me.SendPropertyChanged("lMasterBusinessRuleID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals: two empty values are equal, and an empty value differs from any
            ' date. Clearing a stored date raises both events; clearing an already empty one
            ' raises none.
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
            If (String.Equals(Me._szInsertID, value) = False) Then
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
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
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
            ' Same empty-equals-empty rule for the nullable Short; assigning Nothing over 2 counts
            ' as a change.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Column(Storage:="_szKey", DbType:="VarChar(50)")> _
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set(ByVal value As String)
            ' Ordinal, Nothing-aware compare, as for the other string columns; a case-only
            ' difference in the key counts as a change.
            If (String.Equals(Me._szKey, value) = False) Then
                Me.SendPropertyChanging()
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can intercept every edit before it is stored. It raises nothing
    ''' when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds new args on each call with the name the setter passes. That name must match the
    ''' public property for bound listeners to refresh.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
