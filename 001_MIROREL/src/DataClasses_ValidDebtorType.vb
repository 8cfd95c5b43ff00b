' Gives LINQ to SQL access to dbo.tblValidDebtorType through ValidDebtorTypeDataContext, which
' exposes one Table per mapped class. tblValidDebtorType_All maps every column of the table and is
' keyed by lDebtorTypeID. Its setters all run one sequence: compare, raise PropertyChanging,
' store, then raise PropertyChanged with the property name. That lets the context record original
' values at the first change instead of copying each loaded row. Rows are filled through the
' private Storage fields, so loading raises no events.
Imports System.Data.Linq
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping

''' <summary>
''' Context for debtor types. The parameterless constructor reads BrivaNoConnectionString, and the
''' shared mapping source is built once per type.
''' </summary>
<Database(Name:="BrivaNo_test")> _
Public Class ValidDebtorTypeDataContext
	Inherits System.Data.Linq.DataContext

	Private Shared mappingSource As MappingSource = New AttributeMappingSource()

	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub

	''' <summary>
	''' Uses the given connection string instead of the application setting.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' The parameter mappingSource hides the shared field, so this overload passes the caller's
	''' mapping to MyBase.New.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Each access returns the context's table for tblValidDebtorType_All; enumeration sends the
	''' query, and loaded rows are tracked by lDebtorTypeID.
	''' </summary>
	Public ReadOnly Property tblValidDebtorType_Alls() As System.Data.Linq.Table(Of tblValidDebtorType_All)
		Get
			Return Me.GetTable(Of tblValidDebtorType_All)()
		End Get
	End Property

	''' <summary>
	''' Returns the table typed by tblValidDebtorType_ListBox; its mapping comes from that class's
	''' own attributes through the same mapping source.
	''' </summary>
	Public ReadOnly Property tblValidDebtorType_ListBoxes() As System.Data.Linq.Table(Of tblValidDebtorType_ListBox)
		Get
			Return Me.GetTable(Of tblValidDebtorType_ListBox)()
		End Get
	End Property
End Class

''' <summary>
''' Keyed and notifying, so the context can track, update and delete these rows without keeping
''' snapshot copies.
''' </summary>
<Table(Name:="dbo.tblValidDebtorType")> _
Public Class tblValidDebtorType_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' Storage fields: the mapper writes loaded column values here directly, bypassing the setters
	''' and their events.
	''' </summary>
	Private _lDebtorTypeID As Integer
	Private _szDebtorTypeName As String
	Private _iSequence As Short
	Private _dtLastSyncDate As Nullable(Of DateTime)
	Private _szInsertID As String
	Private _dtInsertDate As Nullable(Of DateTime)
	Private _szLastUpdateID As String
	Private _dtLastUpdateDate As Nullable(Of DateTime)
	Private _iConcurrencyID As Nullable(Of Short)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notification from
    ''' every row.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs([String].Empty)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Primary key: one context returns the same object for the same ID, and the context rejects a
    ''' change to this value on a tracked row.
    ''' </summary>
    <Column(Storage:="_lDebtorTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property lDebtorTypeID() As Integer
            Get
                Return Me._lDebtorTypeID
            End Get
            Set(ByVal value As Integer)
                ' An equal value exits early, so neither event fires and the row is not marked
                ' changed.
                If (Me._lDebtorTypeID <> value) Then
                    Me.SendPropertyChanging()
                    Me._lDebtorTypeID = value
                    Me.SendPropertyChanged("lDebtorTypeID")
                End If
            End Set
    End Property

	''' <summary>
	''' CanBeNull False declares the column non-nullable; the setter does not test for Nothing.
	''' </summary>
	<Column(Storage:="_szDebtorTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
		Public Property szDebtorTypeName() As String
			Get
				Return Me._szDebtorTypeName
			End Get
			Set(ByVal value As String)
				' Shared String.Equals is ordinal and null-aware: Nothing to Nothing is no change,
				' while "Retail" to "retail" is one.
				If ([String].Equals(Me._szDebtorTypeName, value) = False) Then
					Me.SendPropertyChanging()
					Me._szDebtorTypeName = value
					Me.SendPropertyChanged("szDebtorTypeName")
				End If
			End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
        Public Property iSequence() As Short
            Get
                Return Me._iSequence
            End Get
            Set(ByVal value As Short)
                If (Me._iSequence <> value) Then
                    Me.SendPropertyChanging()
                    Me._iSequence = value
                    Me.SendPropertyChanged("iSequence")
                End If
            End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
        Public Property dtLastSyncDate() As Nullable(Of DateTime)
            Get
                Return Me._dtLastSyncDate
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                ' Nullable Equals: Nothing against Nothing skips both events, Nothing against a
                ' date raises them, and two dates compare by value.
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
                If ([String].Equals(Me._szInsertID, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._szInsertID = value
                    Me.SendPropertyChanged("szInsertID")
                End If
            End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
        Public Property dtInsertDate() As Nullable(Of DateTime)
            Get
                Return Me._dtInsertDate
            End Get
            Set(ByVal value As Nullable(Of DateTime))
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
                If ([String].Equals(Me._szLastUpdateID, value) = False) Then
                    Me.SendPropertyChanging()
                    Me._szLastUpdateID = value
                    Me.SendPropertyChanged("szLastUpdateID")
                End If
            End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
        Public Property dtLastUpdateDate() As Nullable(Of DateTime)
            Get
                Return Me._dtLastUpdateDate
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                If (Me._dtLastUpdateDate.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._dtLastUpdateDate = value
                    Me.SendPropertyChanged("dtLastUpdateDate")
                End If
            End Set
    End Property

    ''' <summary>
    ''' Plain nullable column; nothing here marks it as a version or update-check member.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
        Public Property iConcurrencyID() As Nullable(Of Short)
            Get
                Return Me._iConcurrencyID
            End Get
            Set(ByVal value As Nullable(Of Short))
                If (Me._iConcurrencyID.Equals(value) = False) Then
                    Me.SendPropertyChanging()
                    Me._iConcurrencyID = value
                    Me.SendPropertyChanged("iConcurrencyID")
                End If
            End Set
    End Property

    ''' <summary>
    ''' Raised before the field changes, which is when a tracking context captures the row's
    ''' original values; PropertyChangingEvent is Nothing while no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the store; the args are created only when a handler exists, so sets with no
    ''' listeners allocate nothing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
