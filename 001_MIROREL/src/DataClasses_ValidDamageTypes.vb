' Gives LINQ to SQL access to dbo.tblValidDamageTypes through a DataContext and two row classes
' mapped to that table. ValidDamageTypes_DCDataContext opens against a connection string or a
' supplied connection and hands out one Table per class. Queries written on those tables run
' through the context, which fills rows by writing their Storage fields. tblValidDamageType maps
' every column and is keyed; tblValidDamageType_List maps four columns and has no key. Neither
' class raises change notifications, so the context finds edits by comparing against original
' values it keeps when rows load.
Imports System.Data.Linq
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")> _
Public Class ValidDamageTypes_DCDataContext
	Inherits System.Data.Linq.DataContext

	''' <summary>
	''' Built once and shared by every context instance, so the attribute mapping is read from the
	''' classes once rather than on each New.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()

	Public Sub New()
		' This form takes its connection string from the BrivaNoConnectionString application
		' setting.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub

	''' <summary>
	''' Uses the given connection string instead of the application setting.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Runs against the caller's connection object rather than one built from a string.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' The parameter mappingSource hides the shared field of the same name, so MyBase.New receives
	''' the caller's mapping, not the shared attribute one.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Returns the context's table for tblValidDamageType; a query composed on it is sent only when
	''' it is enumerated.
	''' </summary>
	Public ReadOnly Property tblValidDamageTypes() As System.Data.Linq.Table(Of tblValidDamageType)
		Get
			Return Me.GetTable(Of tblValidDamageType)()
		End Get
	End Property

	''' <summary>
	''' Returns the four-column table; rows read here are separate objects from those read through
	''' tblValidDamageTypes, even when the IDs match.
	''' </summary>
	Public ReadOnly Property tblValidDamageType_Lists() As System.Data.Linq.Table(Of tblValidDamageType_List)
		Get
			Return Me.GetTable(Of tblValidDamageType_List)()
		End Get
	End Property
End Class

''' <summary>
''' Implements no notification interface, so a context tracking a loaded row keeps a copy of its
''' original values and compares them at SubmitChanges.
''' </summary>
<Table(Name:="dbo.tblValidDamageTypes")> _
Public Class tblValidDamageType
    ''' <summary>
    ''' Storage field for lDamageTypeID; the mapper writes loaded values here directly.
    ''' </summary>
    Private _lDamageTypeID As Integer
	Private _szDamageType As String
	Private _LocationType As Integer
	Private _iSequence As Short
	Private _dtLastSyncDate As Nullable(Of DateTime)
	Private _szInsertID As String
	Private _dtInsertDate As Nullable(Of DateTime)
	Private _szLastUpdateID As String
	Private _dtLastUpdateDate As Nullable(Of DateTime)
	Private _iConcurrencyID As Nullable(Of Short)

    Public Sub New()
    End Sub

	''' <summary>
	''' This member carries IsPrimaryKey. LINQ to SQL treats a keyless class as
	''' read-only and will not submit updates or deletes for it.
	''' </summary>
	<Column(Storage:="_lDamageTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
        Public Property lDamageTypeID() As Integer
            Get
                Return Me._lDamageTypeID
            End Get
            Set(ByVal value As Integer)
                ' The comparison only skips a redundant store; no event is raised either way.
                If (Me._lDamageTypeID <> value) Then
                    Me._lDamageTypeID = value
                End If
            End Set
    End Property

	<Column(Storage:="_szDamageType", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
        Public Property szDamageType() As String
            Get
                Return Me._szDamageType
            End Get
            Set(ByVal value As String)
			    If ([String].Equals(Me._szDamageType, value) = False) Then
				    Me._szDamageType = value
			    End If
            End Set
    End Property

    ''' <summary>
    ''' Mapped as Int into Integer, while tblValidDamageLocation maps its LocationType as SmallInt
    ''' into Short.
    ''' </summary>
    <Column(Storage:="_LocationType", DbType:="Int NOT NULL")> _
        Public Property LocationType() As Integer
            Get
                Return Me._LocationType
            End Get
            Set(ByVal value As Integer)
			    If (Me._LocationType <> value) Then
				    Me._LocationType = value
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
				    Me._iSequence = value
			    End If
            End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
        Public Property dtLastSyncDate() As Nullable(Of DateTime)
            Get
                Return Me._dtLastSyncDate
            End Get
            Set(ByVal value As Nullable(Of DateTime))
			    ' Nullable Equals: Nothing equals Nothing, a set date never equals Nothing, and
			    ' two dates compare by value.
			    If (Me._dtLastSyncDate.Equals(value) = False) Then
				    Me._dtLastSyncDate = value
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
				    Me._szInsertID = value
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
				    Me._dtInsertDate = value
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
				    Me._szLastUpdateID = value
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
				    Me._dtLastUpdateDate = value
			    End If
            End Set
    End Property

    ''' <summary>
    ''' Plain nullable column; nothing in this class treats it as a version or update-check member.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
        Public Property iConcurrencyID() As Nullable(Of Short)
            Get
                Return Me._iConcurrencyID
            End Get
            Set(ByVal value As Nullable(Of Short))
			    If (Me._iConcurrencyID.Equals(value) = False) Then
				    Me._iConcurrencyID = value
			    End If
            End Set
    End Property
End Class

''' <summary>
''' No member here carries IsPrimaryKey, so the rule noted on tblValidDamageType.lDamageTypeID
''' applies: rows read through this class cannot be submitted back, and edits go through
''' tblValidDamageType.
''' </summary>
<Table(Name:="dbo.tblValidDamageTypes")> _
Public Class tblValidDamageType_List
	Private _lDamageTypeID As Integer
	Private _szDamageType As String
	Private _LocationType As Integer
	Private _iSequence As Short

    Public Sub New()
    End Sub

	''' <summary>
	''' Same column as the full class's key, mapped without IsPrimaryKey, so the context does not
	''' resolve identity and two reads of one row give two objects.
	''' </summary>
	<Column(Storage:="_lDamageTypeID", DbType:="Int NOT NULL")> _
        Public Property lDamageTypeID() As Integer
            Get
                Return Me._lDamageTypeID
            End Get
            Set(ByVal value As Integer)
                If (Me._lDamageTypeID <> value) Then
                    Me._lDamageTypeID = value
                End If
            End Set
    End Property

	<Column(Storage:="_szDamageType", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
        Public Property szDamageType() As String
            Get
                Return Me._szDamageType
            End Get
            Set(ByVal value As String)
			    If ([String].Equals(Me._szDamageType, value) = False) Then
				    Me._szDamageType = value
			    End If
            End Set
    End Property

    <Column(Storage:="_LocationType", DbType:="Int NOT NULL")> _
        Public Property LocationType() As Integer
            Get
                Return Me._LocationType
            End Get
            Set(ByVal value As Integer)
			    If (Me._LocationType <> value) Then
				    Me._LocationType = value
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
				    Me._iSequence = value
			    End If
            End Set
    End Property
End Class
