' Maps each row of dbo.tblTierTransferUpdates to an object that LINQ to SQL can query, insert and
' update through a DataContext's Table of this type. Each column has a private field and a
' property whose ColumnAttribute names that field as Storage. Because of this, the context writes
' fields directly when it materializes rows, and the setters run only for application code. A
' setter ignores equal values, otherwise raises PropertyChanging, stores and raises
' PropertyChanged. The first event lets the context keep the original values, so SubmitChanges can
' send an UPDATE that sets only the changed columns.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

#Region "ALL TIER UPDATES Data Model"
''' <summary>
''' Declaring a primary key is what makes these objects writable. LINQ to SQL treats entity types
''' with no key column as read-only and refuses to submit changes for them.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblTierTransferUpdates")>
Public Class tblTierTransferUpdate_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The same args instance is reused for every PropertyChanging raise, which saves an allocation
    ''' per edit but tells handlers nothing about which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Char(36) is fixed width, so SQL Server pads a shorter key with trailing spaces when storing
    ''' it. The value read back can then be longer than the string that was assigned.
    ''' </summary>
    Private _sTierTransferUpdateID As String

    ''' <summary>
    ''' A new object starts with 0 in every non-nullable numeric field, including lUpdateTypeID and
    ''' bytMakePrivate, and those zeros are inserted unless the caller sets the fields first.
    ''' </summary>
    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    ''' <summary>
    ''' CanBeNull False matches the NOT NULL column. Leaving this Nothing on a new object makes the
    ''' insert fail at SubmitChanges, not at assignment.
    ''' </summary>
    Private _szForeignAccountID As String

    ''' <summary>
    ''' Like the key, this is a required 36-character column, and the same space padding applies to
    ''' shorter values.
    ''' </summary>
    Private _sAssignmentUpdateID As String

    Private _lUpdateTypeID As Integer

    ''' <summary>
    ''' Byte matches TinyInt's 0 to 255 range. Assigning an Integer such as 300 throws an overflow
    ''' during conversion before the setter is reached.
    ''' </summary>
    Private _bytMakePrivate As Byte

    ''' <summary>
    ''' The text columns have different limits: 4096 characters here and 1024 for szItem. Neither
    ''' limit is enforced in this class, and exceeding one makes the server reject the statement.
    ''' </summary>
    Private _szUpdateParagraph As String

    Private _szItem As String

    ''' <summary>
    ''' All six task fields are nullable and set independently. Nothing here keeps them consistent,
    ''' for example a completed date left with no completing user.
    ''' </summary>
    Private _lTaskFromUsersID As System.Nullable(Of Integer)

    Private _lTaskToUsersID As System.Nullable(Of Integer)

    Private _dtTaskDueDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable Byte gives this field three states: Nothing, 0, or another value up to 255. Code
    ''' that reads it must handle Nothing before comparing.
    ''' </summary>
    Private _bytTaskCompleted As System.Nullable(Of Byte)

    Private _dtTaskCompletedDate As System.Nullable(Of Date)

    Private _lTaskCompletedby As System.Nullable(Of Integer)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' No column is flagged IsVersion, so optimistic concurrency relies on LINQ to SQL comparing
    ''' all original column values. This SmallInt field is never incremented by the context, and its
    ''' values must stay within -32768 to 32767.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sTierTransferUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sTierTransferUpdateID() As String
        Get
            Return Me._sTierTransferUpdateID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals overload is used so a Nothing field or value does not
            ' throw. An assignment that matches the current string, including Nothing over
            ' Nothing, raises no events.
            If (String.Equals(Me._sTierTransferUpdateID, value) = False) Then
                ' The changing event must come before the field is written. The tracking context
                ' copies the entity's current state on this event, and that copy becomes the
                ' baseline SubmitChanges compares against.
                Me.SendPropertyChanging()
                Me._sTierTransferUpdateID = value
                Me.SendPropertyChanged("sTierTransferUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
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
            ' Nullable Equals returns True when both sides are Nothing or hold the same number, so
            ' Nothing to 7 and 7 to Nothing both count as changes.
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
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szForeignAccountID", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)>
    Public Property szForeignAccountID() As String
        Get
            Return Me._szForeignAccountID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szForeignAccountID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szForeignAccountID = value
                Me.SendPropertyChanged("szForeignAccountID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentUpdateID() As String
        Get
            Return Me._sAssignmentUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentUpdateID = value
                Me.SendPropertyChanged("sAssignmentUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUpdateTypeID", DbType:="Int NOT NULL")>
    Public Property lUpdateTypeID() As Integer
        Get
            Return Me._lUpdateTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUpdateTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUpdateTypeID = value
                Me.SendPropertyChanged("lUpdateTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt NOT NULL maps to a plain Byte, so this field always has a value, and an object never
    ''' assigned one is saved with 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytMakePrivate", DbType:="TinyInt NOT NULL")>
    Public Property bytMakePrivate() As Byte
        Get
            Return Me._bytMakePrivate
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytMakePrivate = value) = False) Then
                Me.SendPropertyChanging()
                Me._bytMakePrivate = value
                Me.SendPropertyChanged("bytMakePrivate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUpdateParagraph", DbType:="VarChar(4096)")>
    Public Property szUpdateParagraph() As String
        Get
            Return Me._szUpdateParagraph
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szUpdateParagraph, value) = False) Then
                Me.SendPropertyChanging()
                Me._szUpdateParagraph = value
                Me.SendPropertyChanged("szUpdateParagraph")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szItem", DbType:="VarChar(1024)")>
    Public Property szItem() As String
        Get
            Return Me._szItem
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szItem, value) = False) Then
                Me.SendPropertyChanging()
                Me._szItem = value
                Me.SendPropertyChanged("szItem")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTaskFromUsersID", DbType:="Int")>
    Public Property lTaskFromUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lTaskFromUsersID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lTaskFromUsersID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lTaskFromUsersID = value
                Me.SendPropertyChanged("lTaskFromUsersID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTaskToUsersID", DbType:="Int")>
    Public Property lTaskToUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lTaskToUsersID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lTaskToUsersID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lTaskToUsersID = value
                Me.SendPropertyChanged("lTaskToUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL datetime stores time to about 1/300 of a second, so a due date set with milliseconds may
    ''' read back slightly different after a save and reload.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtTaskDueDate", DbType:="DateTime")>
    Public Property dtTaskDueDate() As System.Nullable(Of Date)
        Get
            Return Me._dtTaskDueDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtTaskDueDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtTaskDueDate = value
                Me.SendPropertyChanged("dtTaskDueDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTaskCompleted", DbType:="TinyInt")>
    Public Property bytTaskCompleted() As System.Nullable(Of Byte)
        Get
            Return Me._bytTaskCompleted
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytTaskCompleted.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytTaskCompleted = value
                Me.SendPropertyChanged("bytTaskCompleted")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtTaskCompletedDate", DbType:="DateTime")>
    Public Property dtTaskCompletedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtTaskCompletedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtTaskCompletedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtTaskCompletedDate = value
                Me.SendPropertyChanged("dtTaskCompletedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTaskCompletedby", DbType:="Int")>
    Public Property lTaskCompletedby() As System.Nullable(Of Integer)
        Get
            Return Me._lTaskCompletedby
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lTaskCompletedby.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lTaskCompletedby = value
                Me.SendPropertyChanged("lTaskCompletedby")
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The null check skips the raise when no handler is attached. Overrides should still call the
    ''' base, or change tracking through these setters stops.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Fresh args are created on each call because they carry the property name. The names passed
    ''' by the setters must match the property names exactly for bound listeners to refresh.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region
