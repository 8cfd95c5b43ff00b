''' <summary>
''' Holds one row of dbo.tblArchiveData as a LINQ to SQL entity. Each column lives in a private
''' field exposed through a property, and the property's attribute gives the column's SQL type,
''' nullability and key role. The key is the fixed-width sArchiveDataID text column, which the
''' caller sets rather than the database generating it. Every setter skips unchanged values. For a
''' real change it raises PropertyChanging, writes the field, then raises PropertyChanged, so a
''' tracking data context records original values before they are overwritten and sees only real
''' edits.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblArchiveData")>
Public Class tblArchiveData_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance and every setter, so raising PropertyChanging allocates nothing;
    ''' the same args object goes out whichever property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL fills these fields directly through each column's Storage name when it loads a
    ''' row, so loading from the database raises no change events.
    ''' </summary>
    Private _sArchiveDataID As String

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _szFileName As String

    Private _szParagraph As String

    Private _lArchiveTypeID As Integer

    Private _dtOriginalInsertDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Short matches SmallInt, so a page count outside -32768 to 32767 cannot be held.
    ''' </summary>
    Private _iPageCount As System.Nullable(Of Short)

    Private _lFileExtensionID As System.Nullable(Of Integer)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Byte matches TinyInt, range 0 to 255, while tblArchiveDataAdditional_All uses Short for its
    ''' column of the same name.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Byte)

    ''' <summary>
    ''' Text for an NChar(10) column: the database pads stored values to 10 characters, so "ab"
    ''' comes back as "ab" plus eight spaces. Setting "ab" again would then count as a change.
    ''' </summary>
    Private _imgArchiveData As String

    Private _bytGatewayCalled As System.Nullable(Of Byte)

    Private _lGatewayType As System.Nullable(Of Integer)

    Private _lAssignmentActionID As System.Nullable(Of Integer)

    Private _lAssignmentActionTaskID As System.Nullable(Of Integer)

    Private _szOriginalFileName As String

    ''' <summary>
    ''' New instances start with Integer columns at 0, strings at Nothing and nullable columns
    ''' without a value; both Char(36) NOT NULL columns must be filled before an insert is
    ''' submitted.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This key is not database-generated, so the caller must set a unique value before
    ''' InsertOnSubmit. The context uses it to identify the object in its identity cache and in
    ''' UPDATE and DELETE statements. Char(36) is fixed-width, so a shorter value is stored padded
    ''' with spaces to 36 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sArchiveDataID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sArchiveDataID() As String
        Get
            Return Me._sArchiveDataID
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side, so assigning Nothing over
            ' Nothing, or the same text again, raises no events. Changing the key of an object the
            ' context already tracks is rejected when changes are submitted.
            If (String.Equals(Me._sArchiveDataID, value) = False) Then
                ' The change tracker copies the object's current values when this fires, and those
                ' copies become the original values for the update; writing the field first would
                ' lose them.
                Me.SendPropertyChanging()
                Me._sArchiveDataID = value
                ' The string must match the property name exactly, since listeners compare it to
                ' find which property changed; renaming the property means changing this literal
                ' too.
                Me.SendPropertyChanged("sArchiveDataID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int NOT NULL maps to a plain Integer, so an unset value is inserted as 0 rather than
    ''' rejected.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            ' (a = b) = False is the same test as a <> b for Integer.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable column: Nothing here is written as NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any number, so going from Nothing to 0 does raise both events.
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
    ''' A second Char(36) NOT NULL column that is not part of the key; leaving it Nothing makes the
    ''' insert fail in the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFileName", DbType:="VarChar(100)")>
    Public Property szFileName() As String
        Get
            Return Me._szFileName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFileName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szFileName = value
                Me.SendPropertyChanged("szFileName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(4096) is the widest text column here; text longer than 4096 characters does not fit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szParagraph", DbType:="VarChar(4096)")>
    Public Property szParagraph() As String
        Get
            Return Me._szParagraph
        End Get
        Set(value As String)
            If (String.Equals(Me._szParagraph, value) = False) Then
                Me.SendPropertyChanging()
                Me._szParagraph = value
                Me.SendPropertyChanged("szParagraph")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lArchiveTypeID", DbType:="Int NOT NULL")>
    Public Property lArchiveTypeID() As Integer
        Get
            Return Me._lArchiveTypeID
        End Get
        Set(value As Integer)
            If ((Me._lArchiveTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lArchiveTypeID = value
                Me.SendPropertyChanged("lArchiveTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each Date? column maps to SQL DateTime, whose range starts at year 1753, so
    ''' DateTime.MinValue cannot be stored; use Nothing for no date.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtOriginalInsertDate", DbType:="DateTime")>
    Public Property dtOriginalInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtOriginalInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtOriginalInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtOriginalInsertDate = value
                Me.SendPropertyChanged("dtOriginalInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iPageCount", DbType:="SmallInt")>
    Public Property iPageCount() As System.Nullable(Of Short)
        Get
            Return Me._iPageCount
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iPageCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iPageCount = value
                Me.SendPropertyChanged("iPageCount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lFileExtensionID", DbType:="Int")>
    Public Property lFileExtensionID() As System.Nullable(Of Integer)
        Get
            Return Me._lFileExtensionID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lFileExtensionID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lFileExtensionID = value
                Me.SendPropertyChanged("lFileExtensionID")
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

    ''' <summary>
    ''' No column sets UpdateCheck or IsVersion, so LINQ to SQL's default puts every mapped column's
    ''' original value into the WHERE clause of an UPDATE or DELETE. If another writer changed any
    ''' of them, SubmitChanges reports a change conflict. This field joins that check like any
    ''' other, and this class never increments it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="TinyInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Byte)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_imgArchiveData", DbType:="NChar(10)")>
    Public Property imgArchiveData() As String
        Get
            Return Me._imgArchiveData
        End Get
        Set(value As String)
            If (String.Equals(Me._imgArchiveData, value) = False) Then
                Me.SendPropertyChanging()
                Me._imgArchiveData = value
                Me.SendPropertyChanged("imgArchiveData")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable byte rather than Boolean, so it can hold any value from 0 to 255 as well as
    ''' Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")>
    Public Property bytGatewayCalled() As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytGatewayCalled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")>
    Public Property lGatewayType() As System.Nullable(Of Integer)
        Get
            Return Me._lGatewayType
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lGatewayType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lGatewayType = value
                Me.SendPropertyChanged("lGatewayType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionID", DbType:="Int")>
    Public Property lAssignmentActionID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentActionID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lAssignmentActionID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentActionID = value
                Me.SendPropertyChanged("lAssignmentActionID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionTaskID", DbType:="Int")>
    Public Property lAssignmentActionTaskID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lAssignmentActionTaskID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentActionTaskID = value
                Me.SendPropertyChanged("lAssignmentActionTaskID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Allows 50 characters, while szFileName allows 100.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOriginalFileName", DbType:="VarChar(50)")>
    Public Property szOriginalFileName() As String
        Get
            Return Me._szOriginalFileName
        End Get
        Set(value As String)
            If (String.Equals(Me._szOriginalFileName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szOriginalFileName = value
                Me.SendPropertyChanged("szOriginalFileName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A data context attaches to this event when it starts tracking the object, and
    ''' SendPropertyChanging raises it before each real change.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected Overridable, so a subclass can add work to every notification.
    ''' PropertyChangingEvent is the delegate field VB generates for the event, and it is Nothing
    ''' while no handler is attached, for example on an object no context tracks.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        ' Unlike the changing event, a new args object is built per call because each one carries
        ' the changed property's name.
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
