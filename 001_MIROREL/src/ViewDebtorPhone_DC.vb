' Maps the database view dbo.ViewDebtorPhone for LINQ to SQL. ViewDebtorPhone_DCDataContext holds
' the connection and hands out a Table(Of ViewDebtorPhone_All), and each ViewDebtorPhone_All
' object is filled from the column attributes on its properties. A query written against that
' table is turned into SQL and runs only when it is enumerated. No column is marked IsPrimaryKey,
' so LINQ to SQL treats these rows as read-only and refuses inserts, updates or deletes through
' SubmitChanges.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' DataContext for the debtor phone view. The parameterless constructor reads
''' BrivaNoConnectionString from the application settings.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class ViewDebtorPhone_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by every instance, so the attribute mapping model is built once for this context type
	''' rather than once for each new context.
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
	''' The mappingSource parameter hides the shared field inside this constructor, so a caller can
	''' pass another MappingSource, such as an XmlMappingSource, in place of the attributes.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property ViewDebtorPhone_Alls As System.Data.Linq.Table(Of ViewDebtorPhone_All)
		Get
			' Nothing is read here; the view is queried only when a query over this table is
			' enumerated.
			Return Me.GetTable(Of ViewDebtorPhone_All)
		End Get
	End Property
End Class


''' <summary>
''' Each property's Storage names its private field, so LINQ to SQL writes values it reads straight
''' into the fields and the setters run only when code assigns to them.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewDebtorPhone")>  _
Public Class ViewDebtorPhone_All
	
	Private _sDebtorID As String
	
	Private _sAssignmentID As String
	
	Private _szPhoneNumberTypeName As String
	
	Private _lPhoneNumberTypeID As Integer
	
	Private _sCountryCode As String
	
	Private _sPhoneNumber As String
	
	Private _lDebtorTypeID As Integer
	
	Private _szFullName As String
	
	Private _sDebtorPhoneNumberID As String
	
	Private _szExtension As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Char(36) is fixed length: a 36-character value fills it exactly, and a shorter one comes
	''' back padded with trailing spaces.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorID() As String
		Get
			Return Me._sDebtorID
		End Get
		Set
			' String.Equals accepts Nothing on either side, so assigning Nothing over Nothing is
			' skipped; with no change events in this class, the test only avoids a redundant
			' write.
			If (String.Equals(Me._sDebtorID, value) = false) Then 
				Me._sDebtorID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then 
				Me._sAssignmentID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumberTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szPhoneNumberTypeName() As String
		Get
			Return Me._szPhoneNumberTypeName
		End Get
		Set
			If (String.Equals(Me._szPhoneNumberTypeName, value) = false) Then 
				Me._szPhoneNumberTypeName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int NOT NULL maps to a non-nullable Integer, so a NULL in this column would make
	''' materialization fail; a new object holds 0 until filled.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int NOT NULL")>  _
	Public Property lPhoneNumberTypeID() As Integer
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If ((Me._lPhoneNumberTypeID = value)  _
						= false) Then 
				Me._lPhoneNumberTypeID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' No CanBeNull setting, so this may be Nothing; sCountryCode, szFullName and szExtension are
	''' the only nullable columns in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCountryCode", DbType:="Char(3)")>  _
	Public Property sCountryCode() As String
		Get
			Return Me._sCountryCode
		End Get
		Set
			If (String.Equals(Me._sCountryCode, value) = false) Then 
				Me._sCountryCode = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(10): a seven-digit value such as 5551234 comes back with three trailing spaces, and
	''' String.Equals treats the padded and unpadded forms as different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhoneNumber", DbType:="Char(10) NOT NULL", CanBeNull:=false)>  _
	Public Property sPhoneNumber() As String
		Get
			Return Me._sPhoneNumber
		End Get
		Set
			If (String.Equals(Me._sPhoneNumber, value) = false) Then 
				Me._sPhoneNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDebtorTypeID", DbType:="Int NOT NULL")>  _
	Public Property lDebtorTypeID() As Integer
		Get
			Return Me._lDebtorTypeID
		End Get
		Set
			If ((Me._lDebtorTypeID = value)  _
						= false) Then 
				Me._lDebtorTypeID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorPhoneNumberID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorPhoneNumberID() As String
		Get
			Return Me._sDebtorPhoneNumberID
		End Get
		Set
			If (String.Equals(Me._sDebtorPhoneNumberID, value) = false) Then 
				Me._sDebtorPhoneNumberID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szExtension", DbType:="VarChar(10)")>  _
	Public Property szExtension() As String
		Get
			Return Me._szExtension
		End Get
		Set
			If (String.Equals(Me._szExtension, value) = false) Then 
				Me._szExtension = value
			End If
		End Set
	End Property
End Class
