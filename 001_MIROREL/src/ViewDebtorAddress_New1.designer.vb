<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewDebtorAddress_New1")>  _
Public Class ViewDebtorAddress_New1_All
	
	Private _sDebtorID As String
	
	Private _lAddressTypeID As Integer
	
	Private _szAddress As String
	
	Private _szCity As String
	
	Private _sStateCode As String
	
	Private _szZipcode As String
	
	Private _sAssignmentID As String
	
	Private _szAddressTypeName As String
	
	Private _lDebtorTypeID As Integer
	
	Private _szFullName As String
	
	Private _sDebtorAddressID As String
	
	Private _szDebtorTypeName As String
	
	Private _lStateID As System.Nullable(Of Integer)
	
	Private _szStateName As String
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _lAddressStatusID As Integer
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressTypeID", DbType:="Int NOT NULL")>  _
	Public Property lAddressTypeID() As Integer
		Get
			Return Me._lAddressTypeID
		End Get
		Set
			If ((Me._lAddressTypeID = value)  _
						= false) Then
				Me._lAddressTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress", DbType:="VarChar(158)")>  _
	Public Property szAddress() As String
		Get
			Return Me._szAddress
		End Get
		Set
			If (String.Equals(Me._szAddress, value) = false) Then
				Me._szAddress = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressTypeName", DbType:="VarChar(50)")>  _
	Public Property szAddressTypeName() As String
		Get
			Return Me._szAddressTypeName
		End Get
		Set
			If (String.Equals(Me._szAddressTypeName, value) = false) Then
				Me._szAddressTypeName = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorAddressID() As String
		Get
			Return Me._sDebtorAddressID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressID, value) = false) Then
				Me._sDebtorAddressID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int")>  _
	Public Property lStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lStateID
		End Get
		Set
			If (Me._lStateID.Equals(value) = false) Then
				Me._lStateID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressStatusID", DbType:="Int NOT NULL")>  _
	Public Property lAddressStatusID() As Integer
		Get
			Return Me._lAddressStatusID
		End Get
		Set
			If ((Me._lAddressStatusID = value)  _
						= false) Then
				Me._lAddressStatusID = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewDebtorAddress_New1")>  _
Public Class ViewDebtorAddress_New1_List
	
	Private _sDebtorID As String
	
	Private _sAssignmentID As String
	
	Private _szFullName As String
	
	Private _sDebtorAddressID As String
	
	Private _szDebtorTypeName As String
	
	Private _lAddressStatusID As Integer
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sDebtorAddressID() As String
		Get
			Return Me._sDebtorAddressID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressID, value) = false) Then
				Me._sDebtorAddressID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressStatusID", DbType:="Int NOT NULL")>  _
	Public Property lAddressStatusID() As Integer
		Get
			Return Me._lAddressStatusID
		End Get
		Set
			If ((Me._lAddressStatusID = value)  _
						= false) Then
				Me._lAddressStatusID = value
			End If
		End Set
	End Property
End Class
