Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyRelationship_New")>  _
Public Class viewCompanyRelationship_New_list
	
	Private _lCompanyRelationshipID As Integer
	
	Private _szFullName As String
	
	Private _lOCID As Integer
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _lCompanyTypeID As System.Nullable(Of Integer)
	
	Private _lIntegrationPartnerID As Integer
	
	Private _RecoveryCompany As String
	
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
End Class
