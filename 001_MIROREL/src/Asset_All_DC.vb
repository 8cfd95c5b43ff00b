''' <summary>
''' Maps rows of dbo.tblArchiveDataAdditional to objects through LINQ to SQL. The context class
''' opens the database and hands out the table, and the entity class keeps one row's columns in
''' private fields behind properties. Column names, SQL types and keys all come from the attributes,
''' which are read through a single attribute mapping source shared by all contexts. Each setter
''' acts only when the new value differs from the stored one. It raises PropertyChanging, writes the
''' field, then raises PropertyChanged, so a context tracking the object sees each real edit. The
''' identity key is filled in by the database on insert.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>
Public Class ArchiveDataAdditional_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared by every instance of the context, so the mapping model read from the attributes is
    ''' built once and then reused by each new context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' Uses the BrivaNoConnectionString setting. The other constructors take the connection from
        ' the caller instead.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    ''' <summary>
    ''' Takes a connection string; the database named in DatabaseAttribute is used only when that
    ''' string names none.
    ''' </summary>
    Public Sub New(connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Uses the caller's connection; an already open connection is left open by the context, so the
    ''' caller must close it.
    ''' </summary>
    Public Sub New(connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mapping source passed here replaces the shared attribute-based one for this context
    ''' only; the parameter hides the shared field of the same name.
    ''' </summary>
    Public Sub New(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblArchiveDataAdditional_Alls() As System.Data.Linq.Table(Of tblArchiveDataAdditional_All)
        Get
            ' Queries on the returned table run when enumerated, and InsertOnSubmit or
            ' DeleteOnSubmit on it take effect at SubmitChanges on this same context.
            Return Me.GetTable(Of tblArchiveDataAdditional_All)()
        End Get
    End Property
End Class

''' <summary>
''' sArchiveDataID here has the same Char(36) type as the key column of tblArchiveData_All.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblArchiveDataAdditional")>
Public Class tblArchiveDataAdditional_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One args object is reused by every instance and every setter, so raising PropertyChanging
    ''' allocates nothing; the same object goes out whichever property changes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL writes these fields directly through each column's Storage name when it loads a
    ''' row, so loading raises no change events; only the property setters notify.
    ''' </summary>
    Private _lArchiveDataAdditionalID As Integer
    Private _sArchiveDataID As String
    Private _lOCID As Integer
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _szTimeStamp As String
    Private _UTCDifferential As System.Nullable(Of Integer)
    Private _szLatitude As String
    Private _szLongitude As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastSyncDate As System.Nullable(Of Date)
    ''' <summary>
    ''' Short matches the SmallInt column, which holds -32768 to 32767.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' A new row starts with Integer columns at 0 and the rest at Nothing; sArchiveDataID must be
    ''' set before insert because its column is NOT NULL.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is an identity key generated by the database, so the value set here is not sent on
    ''' insert. AutoSync.OnInsert reads the generated number back into the field after
    ''' SubmitChanges, so a new object shows 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lArchiveDataAdditionalID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lArchiveDataAdditionalID() As Integer
        Get
            Return Me._lArchiveDataAdditionalID
        End Get
        Set(value As Integer)
            ' (a = b) = False is the same as a <> b; equal values skip both events.
            If ((Me._lArchiveDataAdditionalID = value) _
                        = False) Then
                ' The tracker copies the original values when this fires, so it must come before
                ' the write; firing it afterwards would record the new value as the original.
                Me.SendPropertyChanging()
                Me._lArchiveDataAdditionalID = value
                Me.SendPropertyChanged("lArchiveDataAdditionalID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With CanBeNull False and a NOT NULL column, leaving this Nothing makes the insert fail in
    ''' the database; Char(36) pads shorter values with spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sArchiveDataID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sArchiveDataID() As String
        Get
            Return Me._sArchiveDataID
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' Nothing over Nothing is no change, while "a" to "A" is a change.
            If (String.Equals(Me._sArchiveDataID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sArchiveDataID = value
                Me.SendPropertyChanged("sArchiveDataID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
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
        Set(value As System.Nullable(Of Integer))
            ' Nullable.Equals counts two empty values as equal and an empty value as unequal to 0,
            ' so setting 0 over Nothing raises both events; Nothing is written as NULL.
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
        Set(value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The timestamp is kept as text in a VarChar(50) column; nothing here parses or checks its
    ''' format.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTimeStamp", DbType:="VarChar(50)")>
    Public Property szTimeStamp() As String
        Get
            Return Me._szTimeStamp
        End Get
        Set(value As String)
            If (String.Equals(Me._szTimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._szTimeStamp = value
                Me.SendPropertyChanged("szTimeStamp")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UTCDifferential", DbType:="Int")>
    Public Property UTCDifferential() As System.Nullable(Of Integer)
        Get
            Return Me._UTCDifferential
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._UTCDifferential.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UTCDifferential = value
                Me.SendPropertyChanged("UTCDifferential")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Coordinates are stored as text of up to 50 characters each, with no numeric check in this
    ''' class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(50)")>
    Public Property szLatitude() As String
        Get
            Return Me._szLatitude
        End Get
        Set(value As String)
            If (String.Equals(Me._szLatitude, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLatitude = value
                Me.SendPropertyChanged("szLatitude")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(50)")>
    Public Property szLongitude() As String
        Get
            Return Me._szLongitude
        End Get
        Set(value As String)
            If (String.Equals(Me._szLongitude, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLongitude = value
                Me.SendPropertyChanged("szLongitude")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL DateTime cannot hold dates before 1753, so DateTime.MinValue fails at submit; use
    ''' Nothing to write NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No column sets UpdateCheck or IsVersion, so LINQ to SQL's default checks every column's
    ''' original value in the WHERE of updates and deletes. A row changed by another writer raises a
    ''' change conflict at SubmitChanges. This class never increments this field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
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
    ''' A data context attaches to PropertyChanging when it starts tracking the object.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB creates for the event; it stays Nothing
        ' until a handler is attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            ' Each call builds new args carrying the property name, which must match the property
            ' exactly for listeners that look it up by name.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
