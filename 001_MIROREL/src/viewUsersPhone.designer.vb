Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewUsersPhone_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property viewUsersPhone_Lists() As System.Data.Linq.Table(Of viewUsersPhone_List)
		Get
			Return Me.GetTable(Of viewUsersPhone_List)
		End Get
	End Property
	
	Public ReadOnly Property viewUsersPhone_Alls() As System.Data.Linq.Table(Of viewUsersPhone_All)
		Get
			Return Me.GetTable(Of viewUsersPhone_All)
		End Get
	End Property
	
	Public ReadOnly Property viewUsersPhone_Phones() As System.Data.Linq.Table(Of viewUsersPhone_Phone)
		Get
			Return Me.GetTable(Of viewUsersPhone_Phone)
		End Get
	End Property
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewUsersPhone")>  _
Public Class viewUsersPhone_List
	
	Private _lUsersID As Integer
	
	Private _szFullName As String
	
	Private _szLoginID As String
	
	Private _lUserTypeID As Integer
	
	Private _szFirstName As String
	
	Private _szMiddleName As String
	
	Private _szLastName As String
	
	Private _szEmailAddress As String
	
	Private _lPhoneNumberTypeID As System.Nullable(Of Integer)
	
	Private _sAreaCode As String
	
	Private _sPhoneNumber As String
	
	Private _szPhoneNumberTypeName As String
	
	Private _Phone As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = Value)  _
						= false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLoginID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szLoginID() As String
		Get
			Return Me._szLoginID
		End Get
		Set
			If (String.Equals(Me._szLoginID, value) = false) Then
				Me._szLoginID = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUserTypeID() As Integer
		Get
			Return Me._lUserTypeID
		End Get
		Set
			If ((Me._lUserTypeID = Value)  _
						= false) Then
				Me._lUserTypeID = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(25) NOT NULL", CanBeNull:=false)>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(25)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50)")>  _
	Public Property szEmailAddress() As String
		Get
			Return Me._szEmailAddress
		End Get
		Set
			If (String.Equals(Me._szEmailAddress, value) = false) Then
				Me._szEmailAddress = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int")>  _
	Public Property lPhoneNumberTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lPhoneNumberTypeID
		End Get
		Set
			If (Me._lPhoneNumberTypeID.Equals(Value) = false) Then
				Me._lPhoneNumberTypeID = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAreaCode", DbType:="Char(3)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhoneNumber", DbType:="Char(7)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumberTypeName", DbType:="VarChar(50)")>  _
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Phone", DbType:="VarChar(81)")>  _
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
