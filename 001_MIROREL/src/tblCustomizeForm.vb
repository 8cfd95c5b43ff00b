''' <summary>
''' Two LINQ to SQL entity classes map rows of the table dbo.tblCustomizeForm. tblCustomizeForm_All
''' maps all thirteen columns, including the sync, insert, update and concurrency columns, while
''' tblCustomizeForm_List maps only the first seven, from the identity key through szText. In both
''' classes each column's private field is named in its ColumnAttribute Storage value, so LINQ to
''' SQL fills fields directly when it loads rows, without running setters or raising events. Every
''' setter compares the new value with the stored one and acts only when they differ: it calls
''' SendPropertyChanging, stores the value, then calls SendPropertyChanged with the property's name.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCustomizeForm")> _
Public Class tblCustomizeForm_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by all instances and reused for every change, so no event-args object is created per
    ''' set; because its property name is String.Empty, PropertyChanging handlers cannot tell which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The ColumnAttribute Storage strings below refer to these fields by name, so renaming a field
    ''' without updating its Storage value breaks that column's mapping.
    ''' </summary>
    Private _lCustomizeFormID As Integer

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    Private _lCustomizeFormTypeID As Integer

    Private _lClientCompanyID As System.Nullable(Of Integer)

    Private _szText As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Range is that of Short, -32768 to 32767, matching the SmallInt column; Nothing stands for a
    ''' database NULL.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Leaves every field at its default: the Integer fields 0, the Nullable and String fields
    ''' Nothing; no events fire during construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The database generates this key (IsDbGenerated), so LINQ to SQL leaves it out of the INSERT;
    ''' under AutoSync.OnInsert the generated value is read back into _lCustomizeFormID afterwards,
    ''' and a new instance holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCustomizeFormID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lCustomizeFormID() As Integer
        Get
            Return Me._lCustomizeFormID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCustomizeFormID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lCustomizeFormID = value
                Me.SendPropertyChanged("lCustomizeFormID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer comparison: setting 5 when the field already holds 5 returns without
            ' raising either event, while 0 to 7 raises PropertyChanging, stores 7, then raises
            ' PropertyChanged with "lOCID".
            If ((Me._lOCID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus any number as
            ' different, so setting Nothing over Nothing is silent while Nothing to 3 raises both
            ' events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")> _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOLID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCustomizeFormTypeID", DbType:="Int NOT NULL")> _
    Public Property lCustomizeFormTypeID() As Integer
        Get
            Return Me._lCustomizeFormTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCustomizeFormTypeID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lCustomizeFormTypeID = value
                Me.SendPropertyChanged("lCustomizeFormTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int")> _
    Public Property lClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lClientCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapping declares a non-null column of at most 4096 characters; the setter checks
    ''' neither, so Nothing or longer text is accepted here and only the database applies those
    ''' limits.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szText", DbType:="VarChar(4096) NOT NULL", CanBeNull:=False)> _
    Public Property szText() As String
        Get
            Return Me._szText
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally with
            ' case: Nothing against Nothing is equal, but Nothing against "" or "abc" against
            ' "ABC" counts as a change and raises both events.
            If (String.Equals(Me._szText, value) = False) Then
                Me.SendPropertyChanging()
                Me._szText = value
                Me.SendPropertyChanged("szText")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Date equality compares ticks, so two values on the same day but one second apart
            ' count as a change, and Nothing versus any date also does.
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

    ''' <summary>
    ''' Runs before the field is written, so handlers can still read the old value; Overridable lets
    ''' a derived class add its own step here. PropertyChangingEvent is the hidden delegate field VB
    ''' declares for the PropertyChanging event, and it is Nothing while no handler is attached, in
    ''' which case nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the field is written, so handlers read the new value; each call creates a new
    ''' args object carrying the name, and that name must match the property exactly for listeners
    ''' that filter on it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps the same table as tblCustomizeForm_All but only its first seven columns, so objects of this
''' class neither read nor write the sync, audit or concurrency columns; rows inserted through it
''' leave those columns to the table's own defaults.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCustomizeForm")> _
Public Class tblCustomizeForm_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Separate from the field of the same name in tblCustomizeForm_All but used the same way: one
    ''' shared, nameless args object for every change on every instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' These fields and their setters repeat those of tblCustomizeForm_All, so a change to a
    ''' column's type, size or nullability has to be made in both classes to keep the two mappings
    ''' consistent.
    ''' </summary>
    Private _lCustomizeFormID As Integer

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    Private _lCustomizeFormTypeID As Integer

    Private _lClientCompanyID As System.Nullable(Of Integer)

    Private _szText As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Same identity mapping as in the other class: the key is left to the database on insert and
    ''' read back into _lCustomizeFormID under AutoSync.OnInsert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCustomizeFormID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lCustomizeFormID() As Integer
        Get
            Return Me._lCustomizeFormID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCustomizeFormID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lCustomizeFormID = value
                Me.SendPropertyChanged("lCustomizeFormID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")> _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing compared with Nothing is equal here, so clearing an already-empty value
            ' raises no events.
            If (Me._lOLID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCustomizeFormTypeID", DbType:="Int NOT NULL")> _
    Public Property lCustomizeFormTypeID() As Integer
        Get
            Return Me._lCustomizeFormTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCustomizeFormTypeID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lCustomizeFormTypeID = value
                Me.SendPropertyChanged("lCustomizeFormTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int")> _
    Public Property lClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lClientCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szText", DbType:="VarChar(4096) NOT NULL", CanBeNull:=False)> _
    Public Property szText() As String
        Get
            Return Me._szText
        End Get
        Set(ByVal value As String)
            ' As in the other class, the non-null, 4096-character limit on this column comes only
            ' from the mapping and is not checked by the setter.
            If (String.Equals(Me._szText, value) = False) Then
                Me.SendPropertyChanging()
                Me._szText = value
                Me.SendPropertyChanged("szText")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as in tblCustomizeForm_All: raised before the field changes, with no property
    ''' name, and only when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the field changes with the property's name; because every setter in this class
    ''' calls it, overriding it in a derived class sees every column change of a list row.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
