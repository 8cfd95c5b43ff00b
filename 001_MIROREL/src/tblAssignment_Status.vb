' Maps dbo.tblAssignment onto a LINQ to SQL entity that a data context can load, track and save.
' Each property keeps a private field, and its setter raises PropertyChanging, writes the field
' and raises PropertyChanged only when the value differs, so the context copies the original row
' only once something changes. Every non-key column except lIRepoClientCompanyID is marked
' UpdateCheck.Never, so an UPDATE matches the row by sAssignmentID and the original
' lIRepoClientCompanyID alone. lAssignmentIdentity is filled in by the database and read back
' after writes.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Keyed by the Char(36) sAssignmentID; within one context the identity cache hands back the same
''' object whenever a query returns that key.
''' </summary>
<Table(Name:="dbo.tblAssignment")> _
Public Class tblAssignment_Status
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' Shared argument with an empty property name that is never modified, reused for every
    ''' PropertyChanging notification from every instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' dtAssignmentStatusDate is a non-nullable Date, so a new instance holds Date.MinValue, which
    ''' lies below the range SQL Server's DateTime type accepts; assign it before inserting. Integer
    ''' columns start at 0 and are inserted as 0 if left unset.
    ''' </summary>
    Public Sub New()
    End Sub

    Private _sAssignmentID As String

    Private _lAssignmentStatusID As Integer

    Private _dtAssignmentStatusDate As Date

    Private _szAcceptedBy As String

    Private _dtAcceptedDate As Nullable(Of Date)

    Private _dtAssignmentUpdateDate As Nullable(Of Date)

    Private _bytDeleteFlag As Nullable(Of Byte)

    Private _dtLastSyncDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of Date)

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lClientCompanyID As Integer

    Private _lClientLocationID As Integer

    Private _lAssignmentIdentity As Integer

    Private _lIRepoClientCompanyID As Nullable(Of Integer)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The key keeps the default update check and always appears in the WHERE clause that locates
    ''' the row. Storage lets the context fill _sAssignmentID directly when loading, bypassing this
    ''' setter, and SubmitChanges rejects a changed key on a tracked row.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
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
    ''' UpdateCheck.Never drops this column from the concurrency test. An UPDATE writes the new
    ''' status even if another user changed it since the row was read, so the last writer wins.
    ''' </summary>
    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date.Compare looks only at ticks, so two values with the same ticks but a different
    ''' DateTimeKind, such as Local and Utc, compare as 0 and the setter raises nothing. Any other
    ''' difference, down to one tick, counts as a change.
    ''' </summary>
    <Column(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
    Public Property dtAssignmentStatusDate() As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set(ByVal value As Date)
            If (Date.Compare(Me._dtAssignmentStatusDate, value) _
                        <> 0) Then
                Me.SendPropertyChanging()
                Me._dtAssignmentStatusDate = value
                Me.SendPropertyChanged("dtAssignmentStatusDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szAcceptedBy", DbType:="VarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property szAcceptedBy() As String
        Get
            Return Me._szAcceptedBy
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAcceptedBy, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAcceptedBy = value
                Me.SendPropertyChanged("szAcceptedBy")
            End If
        End Set
    End Property

    <Column(Storage:="_dtAcceptedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property dtAcceptedDate() As Nullable(Of Date)
        Get
            Return Me._dtAcceptedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtAcceptedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtAcceptedDate = value
                Me.SendPropertyChanged("dtAcceptedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property dtAssignmentUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtAssignmentUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtAssignmentUpdateDate = value
                Me.SendPropertyChanged("dtAssignmentUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable.Equals treats Nothing and 0 as different, so clearing a 0 to Nothing raises the
    ''' events and is written as NULL.
    ''' </summary>
    <Column(Storage:="_bytDeleteFlag", DbType:="TinyInt", UpdateCheck:=UpdateCheck.Never)> _
    Public Property bytDeleteFlag() As Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set(ByVal value As Nullable(Of Byte))
            If (Me._bytDeleteFlag.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytDeleteFlag = value
                Me.SendPropertyChanged("bytDeleteFlag")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The audit strings here are declared VarChar(30). The setter checks only equality, not
    ''' length, so keeping values within the declared width is left to callers.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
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

    <Column(Storage:="_dtInsertDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(30)", UpdateCheck:=UpdateCheck.Never)> _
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

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This and the following NOT NULL Int columns compare with = and raise events only on a real
    ''' difference; left unset, they go to the database as 0.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientCompanyID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientCompanyID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)> _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lClientLocationID = value
                Me.SendPropertyChanged("lClientLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsDbGenerated leaves this column out of the INSERT so SQL Server assigns the identity, and
    ''' AutoSync.Always reads the stored value back into the property after each insert and update.
    ''' A row created with 0 here holds the database's number after SubmitChanges. It is not the
    ''' key, so rows are still identified by sAssignmentID.
    ''' </summary>
    <Column(Storage:="_lAssignmentIdentity", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentIdentity = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the only non-key column without UpdateCheck.Never, so it takes the default check.
    ''' Its original value joins the key in the UPDATE's WHERE clause, and a change made to it
    ''' elsewhere since the row was read makes SubmitChanges report a conflict.
    ''' </summary>
    <Column(Storage:="_lIRepoClientCompanyID", DbType:="Int")>
    Public Property lIRepoClientCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._lIRepoClientCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lIRepoClientCompanyID = value
                Me.SendPropertyChanged("lIRepoClientCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fires only when a handler is attached. The context attaches one when it begins tracking the
    ''' row, and the notification tells it to copy the original values before the field changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates a new argument on each call because it carries the property name, so bound controls
    ''' can refresh just that value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
