' Gives LINQ to SQL two read models of one view, dbo.viewDefaultCSRs. viewDefaultCSR_ALL maps
' fourteen of its columns, including insert, update and sync dates and iConcurrencyID, while
' viewDefaultCSR_List maps seven of them under the same names and types.
' ViewDefaultCSR_DCDataContext exposes one Table for each, and since LINQ to SQL selects only
' mapped columns, a query through viewDefaultCSR_Lists reads the narrower set. Neither class marks
' a primary key, so rows from either table are for reading only and SubmitChanges will not insert,
' update or delete them. Because neither type has an identity, each query returns new objects,
' even for a view row already read.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The parameterless constructor reads BrivaNoConnectionString, the same setting
''' ViewDebtorPhone_DCDataContext uses.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewDefaultCSR_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Each context class keeps its own shared AttributeMappingSource, created once when this class
	''' is first used and reused by all its instances.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter hides the shared field inside this constructor, so the mapping
	''' source the caller supplies is the one passed on.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property viewDefaultCSR_ALLs As System.Data.Linq.Table(Of viewDefaultCSR_ALL)
		Get
			' Reads every column mapped on viewDefaultCSR_ALL; nothing is fetched until the query
			' is enumerated.
			Return Me.GetTable(Of viewDefaultCSR_ALL)
		End Get
	End Property
	
	Public ReadOnly Property viewDefaultCSR_Lists As System.Data.Linq.Table(Of viewDefaultCSR_List)
		Get
			' Reads the same view as viewDefaultCSR_ALLs but selects only the seven list columns,
			' a smaller result when the audit and sync fields are not needed.
			Return Me.GetTable(Of viewDefaultCSR_List)
		End Get
	End Property
End Class


''' <summary>
''' The nullable columns are lORID, the three dates, szInsertID, szLastUpdateID, iConcurrencyID and
''' szFullName; any of them can come back as Nothing.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewDefaultCSRs")>  _
Public Class viewDefaultCSR_ALL
	
	Private _sDefaultCSRID As String
	
	Private _lOCID As Integer
	
	''' <summary>
	''' Unlike lOCID and lOLID, lORID may be NULL; it is mapped only in this class, so rows read
	''' through viewDefaultCSR_List carry no value for it.
	''' </summary>
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lClientCompanyID As Integer
	
	Private _lClientLocationID As Integer
	
	Private _lUsersID As Integer
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' SmallInt maps to Short, a range of -32768 to 32767; it is an ordinary mapped column here,
	''' not marked IsVersion.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _szFullName As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDefaultCSRID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDefaultCSRID() As String
		Get
			Return Me._sDefaultCSRID
		End Get
		Set
			If (String.Equals(Me._sDefaultCSRID, value) = false) Then 
				Me._sDefaultCSRID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' An Integer can never be Nothing, so this is a plain numeric equality: assigning 7
			' over 7 leaves the field untouched.
			If ((Me._lOCID = value)  _
						= false) Then 
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable.Equals: assigning Nothing over 5 stores Nothing, assigning 5 over 5 is
			' skipped, and assigning 5 over Nothing stores 5.
			If (Me._lORID.Equals(value) = false) Then 
				Me._lORID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then 
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lClientCompanyID() As Integer
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If ((Me._lClientCompanyID = value)  _
						= false) Then 
				Me._lClientCompanyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
	Public Property lClientLocationID() As Integer
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If ((Me._lClientLocationID = value)  _
						= false) Then 
				Me._lClientLocationID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then 
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then 
				Me._dtLastSyncDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value) = false) Then 
				Me._szInsertID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value) = false) Then 
				Me._dtInsertDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set
			If (String.Equals(Me._szLastUpdateID, value) = false) Then 
				Me._szLastUpdateID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value) = false) Then 
				Me._dtLastUpdateDate = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then 
				Me._iConcurrencyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
	Public Property szFullName() As String
		Get
			Return Me._szFullName
		End Get
		Set
			If (String.Equals(Me._szFullName, value) = false) Then 
				Me._szFullName = value
			End If
		End Set
	End Property
End Class


''' <summary>
''' Same view, column names and DbType settings as viewDefaultCSR_ALL, so a value read through
''' either class is the same; only the set of columns differs.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewDefaultCSRs")>  _
Public Class viewDefaultCSR_List
	
	Private _sDefaultCSRID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lClientCompanyID As Integer
	
	Private _lClientLocationID As Integer
	
	Private _lUsersID As Integer
	
	''' <summary>
	''' The only nullable column in this class; sDefaultCSRID is Char(36) NOT NULL and the other
	''' five are plain Integers that stay 0 on a new object.
	''' </summary>
	Private _szFullName As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDefaultCSRID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDefaultCSRID() As String
		Get
			Return Me._sDefaultCSRID
		End Get
		Set
			If (String.Equals(Me._sDefaultCSRID, value) = false) Then 
				Me._sDefaultCSRID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then 
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then 
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lClientCompanyID() As Integer
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If ((Me._lClientCompanyID = value)  _
						= false) Then 
				Me._lClientCompanyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
	Public Property lClientLocationID() As Integer
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If ((Me._lClientLocationID = value)  _
						= false) Then 
				Me._lClientLocationID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then 
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
	Public Property szFullName() As String
		Get
			Return Me._szFullName
		End Get
		Set
			If (String.Equals(Me._szFullName, value) = false) Then 
				Me._szFullName = value
			End If
		End Set
	End Property
End Class
