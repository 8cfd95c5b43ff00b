' Maps rows of dbo.tblAssignmentActionLogs to a LINQ to SQL entity that a DataContext can insert,
' update and delete, keyed on sActionLogID. Each setter first compares the incoming value with the
' stored field. Only when they differ does it call SendPropertyChanging, store the value, and then
' call SendPropertyChanged with the property's name. The DataContext listens to PropertyChanging
' so it can copy the entity's original values just before the first change, and that order inside
' each setter is what keeps change tracking and the generated UPDATE correct. Query results are
' written straight into the storage fields and raise no events.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' No column sets IsVersion or UpdateCheck, so all nineteen mapped members keep the default
''' UpdateCheck.Always. When a change is submitted, the UPDATE or DELETE puts the original values in
''' its WHERE clause, and a ChangeConflictException is raised if the row has changed in the database
''' since it was read.
''' </summary>
<Table(Name:="dbo.tblAssignmentActionLogs")>
Public Class tblAssignmentActionLogs_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise. This
    ''' avoids an allocation per change, but listeners are not told which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _sActionLogID As String

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lUserID As Integer

    Private _lAssignmentActionID As Integer

    Private _sAssignmentID As String

    Private _lAssignmentIdentity As Integer

    Private _szVIN As String

    Private _lStatus As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _lTaskCount As System.Nullable(Of Integer)

    Private _dtCompletionDate As System.Nullable(Of Date)

    Private _lTime As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' IsPrimaryKey makes this column the entity's identity: the DataContext keeps one object per
    ''' key value and uses the key to find the row for UPDATE and DELETE. As Char(36), shorter
    ''' stored values come back space-padded, and the ordinal String.Equals in the setter sees that
    ''' padding.
    ''' </summary>
    <Column(Storage:="_sActionLogID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
    Public Property sActionLogID() As String
        Get
            Return Me._sActionLogID
        End Get
        Set
            ' Changing is raised before the field is overwritten and Changed after. If the store
            ' came first, the tracker's snapshot would already hold the new value, and the UPDATE
            ' would not include this column.
            If (String.Equals(Me._sActionLogID, value) = false) Then
                Me.SendPropertyChanging
                Me._sActionLogID = value
                Me.SendPropertyChanged("sActionLogID")
            End If

        End Set

    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Unlike lOCID and lOLID, this Int column is nullable, and Nothing is written as NULL.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Setting Nothing over Nothing raises no events. Going from Nothing to 0 counts as a
            ' change and raises both events.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If

        End Set

    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Int NOT NULL maps to a plain Integer, so an entity inserted without setting this property
    ''' writes 0.
    ''' </summary>
    <Column(Storage:="_lUserID", DbType:="Int NOT NULL")>
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set
            If ((Me._lUserID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If

        End Set

    End Property

    <Column(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionID() As Integer
        Get
            Return Me._lAssignmentActionID
        End Get
        Set
            If ((Me._lAssignmentActionID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentActionID = value
                Me.SendPropertyChanged("lAssignmentActionID")
            End If

        End Set

    End Property

    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If

        End Set

    End Property

    <Column(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
            End If

        End Set

    End Property

    ''' <summary>
    ''' CanBeNull:=false tells LINQ to SQL the column takes no NULL. If this property is still
    ''' Nothing at submit time, the server rejects the INSERT or UPDATE.
    ''' </summary>
    <Column(Storage:="_szVIN", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set
            If (String.Equals(Me._szVIN, value) = false) Then
                Me.SendPropertyChanging
                Me._szVIN = value
                Me.SendPropertyChanged("szVIN")
            End If

        End Set

    End Property

    <Column(Storage:="_lStatus", DbType:="Int NOT NULL")>
    Public Property lStatus() As Integer
        Get
            Return Me._lStatus
        End Get
        Set
            If ((Me._lStatus = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lStatus = value
                Me.SendPropertyChanged("lStatus")
            End If

        End Set

    End Property

    ''' <summary>
    ''' SQL datetime has a narrower range than .NET Date, so a value such as Date.MinValue is
    ''' rejected when submitted. Nothing is written as NULL.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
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
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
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
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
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
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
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
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Despite its name, this is an ordinary nullable SmallInt. It has no IsVersion flag, so LINQ
    ''' to SQL neither increments it nor gives it special treatment; conflict detection comes only
    ''' from the all-column update check.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If

        End Set

    End Property

    <Column(Storage:="_lTaskCount", DbType:="Int")>
    Public Property lTaskCount() As System.Nullable(Of Integer)
        Get
            Return Me._lTaskCount
        End Get
        Set
            If (Me._lTaskCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lTaskCount = value
                Me.SendPropertyChanged("lTaskCount")
            End If

        End Set

    End Property

    <Column(Storage:="_dtCompletionDate", DbType:="DateTime")>
    Public Property dtCompletionDate() As System.Nullable(Of Date)
        Get
            Return Me._dtCompletionDate
        End Get
        Set
            If (Me._dtCompletionDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtCompletionDate = value
                Me.SendPropertyChanged("dtCompletionDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Nullable Int. The same Nothing-versus-value equality rule as the other nullable setters
    ''' decides whether the events fire.
    ''' </summary>
    <Column(Storage:="_lTime", DbType:="Int")>
    Public Property lTime() As System.Nullable(Of Integer)
        Get
            Return Me._lTime
        End Get
        Set
            If (Me._lTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lTime = value
                Me.SendPropertyChanged("lTime")
            End If

        End Set

    End Property

    ''' <summary>
    ''' VB generates the hidden PropertyChangingEvent and PropertyChangedEvent delegate fields
    ''' behind these declarations, and the two raise helpers below test those fields.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Each setter calls this just before it stores a new value, always passing the shared
    ''' empty-named args. A subclass may override it, but an override that does not raise the event
    ''' stops the DataContext from taking its snapshot of original values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Builds fresh args carrying the exact name string the setter passed, so bindings see whatever
    ''' spelling the setter uses. Because of the Nothing check, nothing is allocated when no handler
    ''' is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
