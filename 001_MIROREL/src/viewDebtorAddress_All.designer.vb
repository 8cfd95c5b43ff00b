Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewDebtorAddress")>  _
Public Class viewDebtorAddress_All
	
	Private _sDebtorID As String
	
	Private _lAddressTypeID As System.Nullable(Of Integer)
	
	Private _szAddress1 As String
	
	Private _szAddress2 As String
	
	Private _szCity As String
	
	Private _sStateCode As String
	
	Private _szZipcode As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorID() As String
		Get
			Return Me._sDebtorID
		End Get
		Set
			If (String.Equals(Me._sDebtorID, value) = false) Then
				Me._sDebtorID = value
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
End Class
