' Maps each row of the database view dbo.viewDebtorAddressPhone onto a viewDebtorAddressPhone_List
' object for LINQ to SQL: debtor fields, address fields, phone fields and a Phone text column. The
' class carries only mapping attributes, so any DataContext can read it with GetTable(Of
' viewDebtorAddressPhone_List), and LINQ to SQL fills the private fields named by each Storage
' setting without calling the setters. No property is marked IsPrimaryKey, so rows can be queried
' but not inserted, updated or deleted through SubmitChanges. The setters hold no logic beyond
' skipping an assignment of an equal value.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewDebtorAddressPhone")>  _
Public Class viewDebtorAddressPhone_List
	
	''' <summary>
	''' Char(36) NOT NULL with CanBeNull false: every row carries a value here of exactly 36
	''' characters, and a shorter value comes back padded with spaces.
	''' </summary>
	Private _sDebtorID As String
	
	''' <summary>
	''' lOCID and lOLID are Int NOT NULL mapped to plain Integer, so a NULL in either column could
	''' not be materialized; a new object holds 0 in both until filled.
	''' </summary>
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _szDebtorTypeName As String
	
	''' <summary>
	''' Char(9) and nullable: a stored value comes back padded to nine characters, and a row without
	''' one leaves the field Nothing.
	''' </summary>
	Private _sSSN As String
	
	''' <summary>
	''' Nullable(Of Date) because the DateTime column allows NULL; the setter uses Nullable.Equals,
	''' which counts two Nothing values as equal and Nothing as unequal to any date.
	''' </summary>
	Private _dtBirthdate As System.Nullable(Of Date)
	
	Private _lDebtorTypeID As Integer
	
	Private _szFullName As String
	
	''' <summary>
	''' Nullable while lDebtorTypeID is Int NOT NULL; test HasValue before reading Value, which
	''' throws when the field is Nothing.
	''' </summary>
	Private _lAddressTypeID As System.Nullable(Of Integer)
	
	Private _szAddress1 As String
	
	Private _szAddress2 As String
	
	Private _szCity As String
	
	Private _szStateName As String
	
	Private _sStateCode As String
	
	Private _szCounty As String
	
	Private _szCountryName As String
	
	Private _szZipcode As String
	
	''' <summary>
	''' Nullable(Of Integer) here, whereas the same-named column in ViewDebtorPhone_All is Int NOT
	''' NULL and a plain Integer, so code handling both types must allow for Nothing here.
	''' </summary>
	Private _lPhoneNumberTypeID As System.Nullable(Of Integer)
	
	Private _sCountryCode As String
	
	''' <summary>
	''' The area code and the number are separate fixed-length columns here, Char(3) and Char(7),
	''' whereas ViewDebtorPhone_All holds sPhoneNumber as one Char(10).
	''' </summary>
	Private _sAreaCode As String
	
	Private _sPhoneNumber As String
	
	Private _szExtension As String
	
	''' <summary>
	''' Phone is a VarChar(81) column of the view itself; nothing in this class builds it from the
	''' other phone fields, so it changes only when read from the database or assigned directly.
	''' </summary>
	Private _Phone As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorID() As String
		Get
			Return Me._sDebtorID
		End Get
		Set
			' Comparison goes through String.Equals, so Nothing and Nothing count as equal, while
			' Nothing and an empty string count as different and the assignment runs.
			If (String.Equals(Me._sDebtorID, value) = false) Then 
				Me._sDebtorID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDebtorTypeName", DbType:="VarChar(50)")>  _
	Public Property szDebtorTypeName() As String
		Get
			Return Me._szDebtorTypeName
		End Get
		Set
			If (String.Equals(Me._szDebtorTypeName, value) = false) Then 
				Me._szDebtorTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sSSN", DbType:="Char(9)")>  _
	Public Property sSSN() As String
		Get
			Return Me._sSSN
		End Get
		Set
			If (String.Equals(Me._sSSN, value) = false) Then 
				Me._sSSN = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtBirthdate", DbType:="DateTime")>  _
	Public Property dtBirthdate() As System.Nullable(Of Date)
		Get
			Return Me._dtBirthdate
		End Get
		Set
			' Nullable.Equals compares HasValue first: assigning Nothing over a stored date writes
			' Nothing, and assigning the same date again is skipped.
			If (Me._dtBirthdate.Equals(value) = false) Then 
				Me._dtBirthdate = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressTypeID", DbType:="Int")>  _
	Public Property lAddressTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lAddressTypeID
		End Get
		Set
			If (Me._lAddressTypeID.Equals(value) = false) Then 
				Me._lAddressTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50)")>  _
	Public Property szAddress1() As String
		Get
			Return Me._szAddress1
		End Get
		Set
			If (String.Equals(Me._szAddress1, value) = false) Then 
				Me._szAddress1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>  _
	Public Property szAddress2() As String
		Get
			Return Me._szAddress2
		End Get
		Set
			If (String.Equals(Me._szAddress2, value) = false) Then 
				Me._szAddress2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>  _
	Public Property szCity() As String
		Get
			Return Me._szCity
		End Get
		Set
			If (String.Equals(Me._szCity, value) = false) Then 
				Me._szCity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateName", DbType:="VarChar(50)")>  _
	Public Property szStateName() As String
		Get
			Return Me._szStateName
		End Get
		Set
			If (String.Equals(Me._szStateName, value) = false) Then 
				Me._szStateName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2)")>  _
	Public Property sStateCode() As String
		Get
			Return Me._sStateCode
		End Get
		Set
			If (String.Equals(Me._sStateCode, value) = false) Then 
				Me._sStateCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>  _
	Public Property szCounty() As String
		Get
			Return Me._szCounty
		End Get
		Set
			If (String.Equals(Me._szCounty, value) = false) Then 
				Me._szCounty = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCountryName", DbType:="VarChar(50)")>  _
	Public Property szCountryName() As String
		Get
			Return Me._szCountryName
		End Get
		Set
			If (String.Equals(Me._szCountryName, value) = false) Then 
				Me._szCountryName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10)")>  _
	Public Property szZipcode() As String
		Get
			Return Me._szZipcode
		End Get
		Set
			If (String.Equals(Me._szZipcode, value) = false) Then 
				Me._szZipcode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int")>  _
	Public Property lPhoneNumberTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If (Me._lPhoneNumberTypeID.Equals(value) = false) Then 
				Me._lPhoneNumberTypeID = value
			End If
		End Set
	End Property
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAreaCode", DbType:="Char(3)")>  _
	Public Property sAreaCode() As String
		Get
			Return Me._sAreaCode
		End Get
		Set
			If (String.Equals(Me._sAreaCode, value) = false) Then 
				Me._sAreaCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhoneNumber", DbType:="Char(7)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Phone", DbType:="VarChar(81)")>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
		Set
			If (String.Equals(Me._Phone, value) = false) Then 
				Me._Phone = value
			End If
		End Set
	End Property
End Class
