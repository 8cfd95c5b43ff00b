' Maps each row of the database view dbo.ViewModuleCompanyBilling onto a plain LINQ to SQL result
' object. The Table attribute names the view, and each Column attribute names the private field
' that the query engine fills directly. No member is marked as primary key and the class raises no
' change events, so a DataContext can read these rows but will not track them for update. Besides
' the billing-link columns, each row carries a billing type name and a company name, both declared
' NOT NULL.
Imports System.Data.Linq.Mapping
Imports System.Reflection, System.Web

<Table(Name:="dbo.ViewModuleCompanyBilling")> _
Partial Public Class ViewModuleCompanyBilling_List


''' <summary>
''' Rows are filled straight through the Storage mapping, so the property setters below do not run
''' while query results are materialized.
''' </summary>
Private _szBillingTypeName As String
Private _lModuleCompanyBillingID As Integer
Private _lModuleID As Integer
''' <summary>
''' This field is nullable because the view column is plain Int, so a row with no company comes back
''' as Nothing rather than zero.
''' </summary>
Private _lCompanyID As System.Nullable(Of Integer)
Private _lModuleBillingTypeID As Short
Private _dtLastSyncDate As System.Nullable(Of DateTime)
Private _szInsertID As String
Private _dtInsertDate As System.Nullable(Of DateTime)
Private _szLastUpdateID As String
Private _dtLastUpdateDate As System.Nullable(Of DateTime)
Private _iConcurrencyID As System.Nullable(Of Short)
Private _szCompanyName As String
Public Sub New()
End Sub
<Column(Storage:="_szBillingTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
Public Property szBillingTypeName() As String
Get
	Return Me._szBillingTypeName
End Get
Set(value As String)
	' String.Equals accepts Nothing on either side and compares ordinally, so Nothing over Nothing
	' is not a change, while "abc" over "ABC" is.
	If (String.Equals(Me._szBillingTypeName, value) = false) Then
		Me._szBillingTypeName = value
	End If
End Set
End Property

<Column(Storage:="_lModuleCompanyBillingID", DbType:="Int NOT NULL")> _
Public Property lModuleCompanyBillingID() As Integer
Get
	Return Me._lModuleCompanyBillingID
End Get
Set(value As Integer)
	' The comparison only skips a redundant store, because this class raises no notification
	' either way.
	If ((Me._lModuleCompanyBillingID = value)  _
				= false) Then
		Me._lModuleCompanyBillingID = value
	End If
End Set
End Property

<Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
Public Property lModuleID() As Integer
Get
	Return Me._lModuleID
End Get
Set(value As Integer)
	If ((Me._lModuleID = value)  _
				= false) Then
		Me._lModuleID = value
	End If
End Set
End Property

<Column(Storage:="_lCompanyID", DbType:="Int")> _
Public Property lCompanyID() As System.Nullable(Of Integer)
Get
	Return Me._lCompanyID
End Get
Set(value As System.Nullable(Of Integer))
	' Nullable Equals treats two empty values as equal and an empty value as unequal to any
	' number. So setting Nothing over Nothing leaves the field untouched, while Nothing over 0
	' stores Nothing.
	If (Me._lCompanyID.Equals(value) = false) Then
		Me._lCompanyID = value
	End If
End Set
End Property

<Column(Storage:="_lModuleBillingTypeID", DbType:="SmallInt NOT NULL")> _
Public Property lModuleBillingTypeID() As Short
Get
	Return Me._lModuleBillingTypeID
End Get
Set(value As Short)
	If ((Me._lModuleBillingTypeID = value)  _
				= false) Then
		Me._lModuleBillingTypeID = value
	End If
End Set
End Property

<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
Public Property dtLastSyncDate() As System.Nullable(Of DateTime)
Get
	Return Me._dtLastSyncDate
End Get
Set(value As System.Nullable(Of DateTime))
	If (Me._dtLastSyncDate.Equals(value) = false) Then
		Me._dtLastSyncDate = value
	End If
End Set
End Property

<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
Public Property szInsertID() As String
Get
	Return Me._szInsertID
End Get
Set(value As String)
	If (String.Equals(Me._szInsertID, value) = false) Then
		Me._szInsertID = value
	End If
End Set
End Property

<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
Public Property dtInsertDate() As System.Nullable(Of DateTime)
Get
	Return Me._dtInsertDate
End Get
Set(value As System.Nullable(Of DateTime))
	If (Me._dtInsertDate.Equals(value) = false) Then
		Me._dtInsertDate = value
	End If
End Set
End Property

<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
Public Property szLastUpdateID() As String
Get
	Return Me._szLastUpdateID
End Get
Set(value As String)
	If (String.Equals(Me._szLastUpdateID, value) = false) Then
		Me._szLastUpdateID = value
	End If
End Set
End Property

<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
Public Property dtLastUpdateDate() As System.Nullable(Of DateTime)
Get
	Return Me._dtLastUpdateDate
End Get
Set(value As System.Nullable(Of DateTime))
	If (Me._dtLastUpdateDate.Equals(value) = false) Then
		Me._dtLastUpdateDate = value
	End If
End Set
End Property

<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
Public Property iConcurrencyID() As System.Nullable(Of Short)
Get
	Return Me._iConcurrencyID
End Get
Set(value As System.Nullable(Of Short))
	If (Me._iConcurrencyID.Equals(value) = false) Then
		Me._iConcurrencyID = value
	End If
End Set
End Property

''' <summary>
''' The setter enforces neither the 70-character width nor the non-null rule, because both belong to
''' the view's column definition.
''' </summary>
<Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)> _
Public Property szCompanyName() As String
Get
	Return Me._szCompanyName
End Get
Set(value As String)
	If (String.Equals(Me._szCompanyName, value) = false) Then
		Me._szCompanyName = value
	End If
End Set
End Property


End Class
