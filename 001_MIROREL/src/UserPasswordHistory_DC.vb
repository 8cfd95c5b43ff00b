' Maps dbo.tblUserPasswordHistory for LINQ to SQL through a data context and one entity class.
' Each row holds a user id, a fixed-width password value and the date that value was recorded,
' plus optional ids and audit columns. Both table properties of the context return the table for
' that single class, so they read and write identical rows. As in the options mapping, setters
' raise PropertyChanging before and PropertyChanged after a real change, which the context uses to
' track original values for SubmitChanges.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class UserPasswordHistory_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Each context class keeps its own shared mapping source, built from the attributes on this
	''' file's entity class.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		' Uses the same BrivaNoConnectionString setting as the options context.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' This overload and the next one supply a different mapping source. The parameter hides the
	''' shared field, so the attribute mapping is bypassed.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Full rows of tblUserPasswordHistory_All, keyed by sUserPasswordHistoryID.
	''' </summary>
	Public ReadOnly Property tblUserPasswordHistory_Alls() As System.Data.Linq.Table(Of tblUserPasswordHistory_All)
		Get
			Return Me.GetTable(Of tblUserPasswordHistory_All)
		End Get
	End Property
	
	''' <summary>
	''' Returns the table for the same class as tblUserPasswordHistory_Alls, so queries here yield
	''' full rows with every mapped column.
	''' </summary>
	Public ReadOnly Property tblUserPasswordHistory_Lists() As System.Data.Linq.Table(Of tblUserPasswordHistory_All)
		Get
			Return Me.GetTable(Of tblUserPasswordHistory_All)
		End Get
	End Property
End Class

''' <summary>
''' Unlike the options table, the key here is a 36-character string, and lOCID and lOLID are
''' nullable, so a new object starts with Nothing in them rather than 0.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUserPasswordHistory")>  _
Public Class tblUserPasswordHistory_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _sUserPasswordHistoryID As String

    Private _lOCID As System.Nullable(Of Integer)

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    Private _lUsersID As Integer

    Private _sPassword As String

    Private _dtPasswordHistoryDate As Date

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Nothing here generates this key, so the caller must assign it before inserting. CanBeNull
    ''' False means Nothing cannot be stored, and as a Char(36) column, a shorter value is stored
    ''' padded with spaces to 36 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sUserPasswordHistoryID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sUserPasswordHistoryID() As String
        Get
            Return Me._sUserPasswordHistoryID
        End Get
        Set
            ' Ordinal, case-sensitive comparison: "a" over "A" is a change, and Nothing differs
            ' from an empty string.
            If (String.Equals(Me._sUserPasswordHistoryID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sUserPasswordHistoryID = value
                Me.SendPropertyChanged("sUserPasswordHistoryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int")>
    Public Property lOCID() As System.Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set
            If (Me._lOCID.Equals(value) = False) Then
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
        Set
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (Me._lOLID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set
            If ((Me._lUsersID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fixed width of 40 and NOT NULL: a shorter value is padded with spaces on store and comes
    ''' back padded when read, so comparisons in .NET must allow for trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPassword", DbType:="Char(40) NOT NULL", CanBeNull:=False)>
    Public Property sPassword() As String
        Get
            Return Me._sPassword
        End Get
        Set
            If (String.Equals(Me._sPassword, value) = False) Then
                Me.SendPropertyChanging()
                Me._sPassword = value
                Me.SendPropertyChanged("sPassword")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so a new object holds Date.MinValue, in year 1. SQL Server DateTime starts in
    ''' 1753, so this must be set before the row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPasswordHistoryDate", DbType:="DateTime NOT NULL")>
    Public Property dtPasswordHistoryDate() As Date
        Get
            Return Me._dtPasswordHistoryDate
        End Get
        Set
            ' Date.Compare looks only at ticks, so two values with equal ticks but a different
            ' Kind count as equal and raise no events.
            If (Date.Compare(Me._dtPasswordHistoryDate, value) <> 0) Then
                Me.SendPropertyChanging()
                Me._dtPasswordHistoryDate = value
                Me.SendPropertyChanged("dtPasswordHistoryDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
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
        Set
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
        Set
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
        Set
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
        Set
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain SmallInt, range -32768 to 32767. Nothing here marks it as a version column or changes
    ''' it, so callers set it themselves.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before writing. The context's handler uses it to keep original
    ''' values, so an override that skips the base call hides changes from SubmitChanges.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the field is stored, carrying the property's name so listeners can tell which
    ''' value changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
