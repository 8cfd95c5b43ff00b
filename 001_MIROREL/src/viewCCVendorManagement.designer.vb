Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.viewCCVendorManagement")>  _
Public Class ViewCCVendorManagement
	
	Private _VendorCompanyID As Integer
	
	Private _VendorCompanyName As String
	
	Private _AgentCompanyID As Integer
	
	Private _AgentCompanyName As String
	
	Private _AgentAddress1 As String
	
	Private _AgentCity As String
	
	Private _AgentStateID As System.Nullable(Of Integer)
	
	Private _AgentStateCode As String
	
	Private _AgentZipcode As String
	
	Private _RCOActive As String
	
	Private _RCMActive As String
	
	Private _LotsInspected As String
	
	Private _ContactName As String
	
	Private _ContactPhoneNubmer As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_VendorCompanyID", DbType:="Int NOT NULL")>  _
	Public Property VendorCompanyID() As Integer
		Get
			Return Me._VendorCompanyID
		End Get
		Set
			If ((Me._VendorCompanyID = value)  _
						= false) Then
				Me._VendorCompanyID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_VendorCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property VendorCompanyName() As String
		Get
			Return Me._VendorCompanyName
		End Get
		Set
			If (String.Equals(Me._VendorCompanyName, value) = false) Then
				Me._VendorCompanyName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_AgentCompanyID", DbType:="Int NOT NULL")>  _
	Public Property AgentCompanyID() As Integer
		Get
			Return Me._AgentCompanyID
		End Get
		Set
			If ((Me._AgentCompanyID = value)  _
						= false) Then
				Me._AgentCompanyID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_AgentCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property AgentCompanyName() As String
		Get
			Return Me._AgentCompanyName
		End Get
		Set
			If (String.Equals(Me._AgentCompanyName, value) = false) Then
				Me._AgentCompanyName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_AgentAddress1", DbType:="VarChar(50)")>  _
	Public Property AgentAddress1() As String
		Get
			Return Me._AgentAddress1
		End Get
		Set
			If (String.Equals(Me._AgentAddress1, value) = false) Then
				Me._AgentAddress1 = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_AgentCity", DbType:="VarChar(50)")>  _
	Public Property AgentCity() As String
		Get
			Return Me._AgentCity
		End Get
		Set
			If (String.Equals(Me._AgentCity, value) = false) Then
				Me._AgentCity = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_AgentStateID", DbType:="Int")>  _
	Public Property AgentStateID() As System.Nullable(Of Integer)
		Get
			Return Me._AgentStateID
		End Get
		Set
			If (Me._AgentStateID.Equals(value) = false) Then
				Me._AgentStateID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_AgentStateCode", DbType:="Char(2)")>  _
	Public Property AgentStateCode() As String
		Get
			Return Me._AgentStateCode
		End Get
		Set
			If (String.Equals(Me._AgentStateCode, value) = false) Then
				Me._AgentStateCode = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_AgentZipcode", DbType:="VarChar(10)")>  _
	Public Property AgentZipcode() As String
		Get
			Return Me._AgentZipcode
		End Get
		Set
			If (String.Equals(Me._AgentZipcode, value) = false) Then
				Me._AgentZipcode = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_RCOActive", DbType:="VarChar(3) NOT NULL", CanBeNull:=false)>  _
	Public Property RCOActive() As String
		Get
			Return Me._RCOActive
		End Get
		Set
			If (String.Equals(Me._RCOActive, value) = false) Then
				Me._RCOActive = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_RCMActive", DbType:="VarChar(3) NOT NULL", CanBeNull:=false)>  _
	Public Property RCMActive() As String
		Get
			Return Me._RCMActive
		End Get
		Set
			If (String.Equals(Me._RCMActive, value) = false) Then
				Me._RCMActive = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_LotsInspected", DbType:="VarChar(3) NOT NULL", CanBeNull:=false)>  _
	Public Property LotsInspected() As String
		Get
			Return Me._LotsInspected
		End Get
		Set
			If (String.Equals(Me._LotsInspected, value) = false) Then
				Me._LotsInspected = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_ContactName", DbType:="VarChar(76)")>  _
	Public Property ContactName() As String
		Get
			Return Me._ContactName
		End Get
		Set
			If (String.Equals(Me._ContactName, value) = false) Then
				Me._ContactName = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_ContactPhoneNubmer", DbType:="VarChar(10)")>  _
	Public Property ContactPhoneNubmer() As String
		Get
			Return Me._ContactPhoneNubmer
		End Get
		Set
			If (String.Equals(Me._ContactPhoneNubmer, value) = false) Then
				Me._ContactPhoneNubmer = value
			End If
		End Set
	End Property
End Class
