Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyRelationship_New")>  _
Public Class viewCompanyRelationship_New_All
	
	Private _lCompanyRelationshipID As Integer
	
	Private _szCompanyTypeName As String
	
	Private _RecoveryCompany As String
	
	Private _RecoveryCompanyLocation As String
	
	Private _ClientCompany As String
	
	Private _ClientCompanyLocation As String
	
	Private _szAccountID As String
	
	Private _szIntegrationPartnerName As String
	
	Private _szFullName As String
	
	Private _lOCID As Integer
	
	Private _lOLID As System.Nullable(Of Integer)
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _lCompanyLocationID As System.Nullable(Of Integer)
	
	Private _lCompanyTypeID As System.Nullable(Of Integer)
	
	Private _lIntegrationPartnerID As Integer
	
	Private _lUsersID As System.Nullable(Of Integer)
	
	Private _lCompanyLotLocationID As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyRelationshipID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyRelationshipID() As Integer
		Get
			Return Me._lCompanyRelationshipID
		End Get
		Set
			If ((Me._lCompanyRelationshipID = value)  _
						= false) Then
				Me._lCompanyRelationshipID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyTypeName", DbType:="VarChar(50)")>  _
	Public Property szCompanyTypeName() As String
		Get
			Return Me._szCompanyTypeName
		End Get
		Set
			If (String.Equals(Me._szCompanyTypeName, value) = false) Then
				Me._szCompanyTypeName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RecoveryCompany", DbType:="VarChar(70)")>  _
	Public Property RecoveryCompany() As String
		Get
			Return Me._RecoveryCompany
		End Get
		Set
			If (String.Equals(Me._RecoveryCompany, value) = false) Then
				Me._RecoveryCompany = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RecoveryCompanyLocation", DbType:="VarChar(70)")>  _
	Public Property RecoveryCompanyLocation() As String
		Get
			Return Me._RecoveryCompanyLocation
		End Get
		Set
			If (String.Equals(Me._RecoveryCompanyLocation, value) = false) Then
				Me._RecoveryCompanyLocation = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientCompany", DbType:="VarChar(70)")>  _
	Public Property ClientCompany() As String
		Get
			Return Me._ClientCompany
		End Get
		Set
			If (String.Equals(Me._ClientCompany, value) = false) Then
				Me._ClientCompany = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientCompanyLocation", DbType:="VarChar(70)")>  _
	Public Property ClientCompanyLocation() As String
		Get
			Return Me._ClientCompanyLocation
		End Get
		Set
			If (String.Equals(Me._ClientCompanyLocation, value) = false) Then
				Me._ClientCompanyLocation = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountID", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szAccountID() As String
		Get
			Return Me._szAccountID
		End Get
		Set
			If (String.Equals(Me._szAccountID, value) = false) Then
				Me._szAccountID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIntegrationPartnerName", DbType:="VarChar(50)")>  _
	Public Property szIntegrationPartnerName() As String
		Get
			Return Me._szIntegrationPartnerName
		End Get
		Set
			If (String.Equals(Me._szIntegrationPartnerName, value) = false) Then
				Me._szIntegrationPartnerName = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
	Public Property lOLID() As System.Nullable(Of Integer)
		Get
			Return Me._lOLID
		End Get
		Set
			If (Me._lOLID.Equals(value) = false) Then
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
	Public Property lCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyID
		End Get
		Set
			If (Me._lCompanyID.Equals(value) = false) Then
				Me._lCompanyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
	Public Property lCompanyLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If (Me._lCompanyLocationID.Equals(value) = false) Then
				Me._lCompanyLocationID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int")>  _
	Public Property lCompanyTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If (Me._lCompanyTypeID.Equals(value) = false) Then
				Me._lCompanyTypeID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int NOT NULL")>  _
	Public Property lIntegrationPartnerID() As Integer
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set
			If ((Me._lIntegrationPartnerID = value)  _
						= false) Then
				Me._lIntegrationPartnerID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
	Public Property lUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersID
		End Get
		Set
			If (Me._lUsersID.Equals(value) = false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLotLocationID", DbType:="Int")>  _
	Public Property lCompanyLotLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLotLocationID
		End Get
		Set
			If (Me._lCompanyLotLocationID.Equals(value) = false) Then
				Me._lCompanyLotLocationID = value
			End If
		End Set
	End Property
End Class
