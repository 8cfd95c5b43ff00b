Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewDebtor")>  _
Public Class ViewDebtor_All
	
	Private _sDebtorID As String
	
	Private _sAssignmentID As String
	
	Private _sSSN As String
	
	Private _dtBirthdate As System.Nullable(Of Date)
	
	Private _lDebtorTypeID As Integer
	
	Private _szFullName As String
	
	Private _szDebtorTypeName As String
	
	Private _szFirstName As String
	
	Private _szMiddleName As String
	
	Private _szLastName As String
	
	Private _szEncSSN As String
	
	Private _szEncBirthdate As String
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDebtorTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(30)")>  _
	Public Property szFirstName() As String
		Get
			Return Me._szFirstName
		End Get
		Set
			If (String.Equals(Me._szFirstName, value) = false) Then
				Me._szFirstName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(30)")>  _
	Public Property szMiddleName() As String
		Get
			Return Me._szMiddleName
		End Get
		Set
			If (String.Equals(Me._szMiddleName, value) = false) Then
				Me._szMiddleName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
	Public Property szLastName() As String
		Get
			Return Me._szLastName
		End Get
		Set
			If (String.Equals(Me._szLastName, value) = false) Then
				Me._szLastName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncSSN", DbType:="VarChar(250)")>  _
	Public Property szEncSSN() As String
		Get
			Return Me._szEncSSN
		End Get
		Set
			If (String.Equals(Me._szEncSSN, value) = false) Then
				Me._szEncSSN = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncBirthdate", DbType:="VarChar(250)")>  _
	Public Property szEncBirthdate() As String
		Get
			Return Me._szEncBirthdate
		End Get
		Set
			If (String.Equals(Me._szEncBirthdate, value) = false) Then
				Me._szEncBirthdate = value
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
End Class
