' Maps a row of dbo.tblValidAttachmentTypeMap to a LINQ to SQL entity that a DataContext can
' query, track and save. Each mapped property keeps its value in the private field named by its
' Column attribute's Storage. Each setter raises PropertyChanging before the write and
' PropertyChanged after it, but only when the new value differs. The changing event lets the
' DataContext keep the original values before the first edit, so SubmitChanges sends only real
' changes. The key is produced by the database and copied back after insert.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAttachmentTypeMap")> _
Public Class tblValidAttachmentTypeMap_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args instance with an empty property name serves every PropertyChanging
    ''' event. The change tracker only needs to learn that the entity is about to change, not which
    ''' member changes, and reusing the instance saves an allocation per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Backs the identity key. It stays 0 on a new object until SubmitChanges inserts the row and
    ''' the generated value is read back.
    ''' </summary>
    Private _lAttachmentTypeMapID As Integer

    Private _lAttachmentTypeID As Integer

    Private _szAttachmentTypeName As String

    Private _lArchiveTypeID As Integer

    Private _szArchiveTypeName As String

    ''' <summary>
    ''' Short matches the SmallInt column, so sequence values must lie between -32768 and 32767.
    ''' </summary>
    Private _iSequence As Short

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' A plain nullable SmallInt column. No member is marked IsVersion, so LINQ to SQL's default
    ''' update check compares the original values of the mapped columns and does not rely on this
    ''' field alone.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' IsDbGenerated keeps this column out of the INSERT, and AutoSync.OnInsert copies the new
    ''' identity value into _lAttachmentTypeMapID once the insert succeeds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAttachmentTypeMapID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lAttachmentTypeMapID() As Integer
        Get
            Return Me._lAttachmentTypeMapID
        End Get
        Set(ByVal value As Integer)
            ' The guard keeps a same-value assignment silent: setting 5 over 5 raises neither
            ' event, so the tracker does not count the row as modified.
            If ((Me._lAttachmentTypeMapID = value) _
                        = False) Then
                ' Must run before the field is written, because the tracker records the old value
                ' on this event. If the order were swapped, the new value would be kept as the
                ' original and the edit could go unnoticed.
                Me.SendPropertyChanging()
                Me._lAttachmentTypeMapID = value
                Me.SendPropertyChanged("lAttachmentTypeMapID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAttachmentTypeID", DbType:="Int NOT NULL")> _
    Public Property lAttachmentTypeID() As Integer
        Get
            Return Me._lAttachmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAttachmentTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lAttachmentTypeID = value
                Me.SendPropertyChanged("lAttachmentTypeID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' The column is NOT NULL and CanBeNull is False, so submitting the row with Nothing here
    ''' fails. Values must also fit the declared 50 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAttachmentTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAttachmentTypeName() As String
        Get
            Return Me._szAttachmentTypeName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and accepts Nothing on either side. So
            ' Nothing over Nothing raises nothing, while Nothing over an empty string, or "a" over
            ' "A", counts as a change.
            If (String.Equals(Me._szAttachmentTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAttachmentTypeName = value
                Me.SendPropertyChanged("szAttachmentTypeName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lArchiveTypeID", DbType:="Int NOT NULL")> _
    Public Property lArchiveTypeID() As Integer
        Get
            Return Me._lArchiveTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lArchiveTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lArchiveTypeID = value
                Me.SendPropertyChanged("lArchiveTypeID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szArchiveTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szArchiveTypeName() As String
        Get
            Return Me._szArchiveTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szArchiveTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szArchiveTypeName = value
                Me.SendPropertyChanged("szArchiveTypeName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals treats two empty values as equal and otherwise compares the
            ' dates down to the tick. Nothing over Nothing stays silent, but a time one tick later
            ' fires both events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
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

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the event only when a handler is attached, which VB exposes through the event's
    ''' hidden PropertyChangingEvent field. The method is Overridable, so a subclass can wrap the
    ''' notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates new args for each call that carry the property name, so bound listeners can refresh
    ''' just that member. The name strings passed by the setters must match the property names.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
