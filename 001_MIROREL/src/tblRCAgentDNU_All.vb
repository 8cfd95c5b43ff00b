Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' An agent a lender does not use. Rows are found, inserted and deleted by the lender and agent
''' pair, which is the key.
''' </summary>
<Table(Name:="dbo.tblRCAgentDNU")>
Public Class tblRCAgentDNU_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' This is one args object with an empty property name, reused for every PropertyChanging. It
    ''' tells a listener the object is about to change, not which member, and it saves an allocation
    ''' on each set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' This is half of the key, paired with _lAgentCompanyID below.
    ''' </summary>
    Private _lLenderCompanyID As Integer

    Private _lAgentCompanyID As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Together with lAgentCompanyID this forms a two-column key. For example, lender 12 with agent
    ''' 40 and lender 12 with agent 41 are two rows, and one context hands back the same object each
    ''' time it loads the same pair.
    ''' </summary>
    <Column(Storage:="_lLenderCompanyID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lLenderCompanyID() As Integer
        Get
            Return Me._lLenderCompanyID
        End Get
        Set(value As Integer)
            If ((Me._lLenderCompanyID = value) = False) Then
                ' This is raised before the field changes, so a listener such as the context can
                ' keep the original value. Writing first would lose the old value.
                Me.SendPropertyChanging()
                Me._lLenderCompanyID = value
                ' This is raised only after the field holds the new value, so a handler that reads
                ' the property sees 12, not the old value.
                Me.SendPropertyChanged("lLenderCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a key member. The context refuses a change to it on a row it already tracks, so
    ''' moving a pair means deleting the row and inserting a new one.
    ''' </summary>
    <Column(Storage:="_lAgentCompanyID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lAgentCompanyID() As Integer
        Get
            Return Me._lAgentCompanyID
        End Get
        Set(value As Integer)
            If ((Me._lAgentCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lAgentCompanyID = value
                Me.SendPropertyChanged("lAgentCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals treats two empty values as equal and an empty value as
            ' differing from any date. So clearing a set date raises both events, while clearing
            ' an empty one raises none.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            ' This is an ordinal, case-sensitive compare. Changing only the case of the login is a
            ' change and raises both events.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No IsVersion is set, so the context does not treat this as a row version. It is read and
    ''' written like any other SmallInt column that allows NULL.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The context attaches here when it tracks a row of this class. A row it did not load or
    ''' attach has no handler.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' This fires after each real change with the property's name, for bindings or other listeners.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is Overridable, so a derived class can run its own step before the base raise, or
    ''' replace the raise.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing field VB makes for the event. It stays Nothing
        ' until a handler is added, so with no listener nothing is raised.
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this builds new args on each call so the property name goes with
    ''' it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
