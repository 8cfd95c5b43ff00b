Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ViewUsersCompanyCompanyLocation_DCDataContext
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
	
	Public ReadOnly Property viewUsersCompanyCompanyLocation_Alls() As System.Data.Linq.Table(Of viewUsersCompanyCompanyLocation_All)
		Get
			Return Me.GetTable(Of viewUsersCompanyCompanyLocation_All)
		End Get
	End Property
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewUsersCompanyCompanyLocation")>  _
Public Class viewUsersCompanyCompanyLocation_All
	
	Private _lUsersID As Integer
	
	Private _lOCID As Integer
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _lCompanyLocationID As System.Nullable(Of Integer)
	
	Private _szLoginID As String
	
	Private _szFullName As String
	
	Private _szCompanyName As String
	
	Private _szLocationName As String
	
	Private _lUserTypeID As Integer
	
	Private _bytUserDisabled As System.Nullable(Of Byte)
	
	Private _szEmailAddress As String
	
	Private _bytPasswordMustChangeAtLogin As System.Nullable(Of Byte)
	
	Private _szLastName As String
	
	Private _sPassword As String
	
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = Value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
	Public Property lCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyID
		End Get
		Set
			If (Me._lCompanyID.Equals(Value) = false) Then
				Me._lCompanyID = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
	Public Property lCompanyLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If (Me._lCompanyLocationID.Equals(Value) = false) Then
				Me._lCompanyLocationID = value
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70)")>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			If (String.Equals(Me._szCompanyName, value) = false) Then
				Me._szCompanyName = value
			End If
		End Set
	End Property
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szLocationName() As String
		Get
			Return Me._szLocationName
		End Get
		Set
			If (String.Equals(Me._szLocationName, value) = false) Then
				Me._szLocationName = value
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytUserDisabled", DbType:="TinyInt")>  _
	Public Property bytUserDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._bytUserDisabled
		End Get
		Set
			If (Me._bytUserDisabled.Equals(Value) = false) Then
				Me._bytUserDisabled = value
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPasswordMustChangeAtLogin", DbType:="TinyInt")>  _
	Public Property bytPasswordMustChangeAtLogin() As System.Nullable(Of Byte)
		Get
			Return Me._bytPasswordMustChangeAtLogin
		End Get
		Set
			If (Me._bytPasswordMustChangeAtLogin.Equals(Value) = false) Then
				Me._bytPasswordMustChangeAtLogin = value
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
	
	<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPassword", DbType:="Char(40)")>  _
	Public Property sPassword() As String
		Get
			Return Me._sPassword
		End Get
		Set
			If (String.Equals(Me._sPassword, value) = false) Then
				Me._sPassword = value
			End If
		End Set
	End Property
End Class
