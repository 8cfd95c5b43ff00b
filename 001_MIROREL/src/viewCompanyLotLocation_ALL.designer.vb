Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyLotLocation")>  _
Public Class viewCompanyLotLocation_ALL
	
	Private _lCompanyID As Integer
	
	Private _lCompanyLocationID As Integer
	
	Private _lCompanyLotLocationID As Integer
	
	Private _szCompanyName As String
	
	Private _szLocationName As String
	
	Private _szLotLocationName As String
	
	Private _szLotAddress1 As String
	
	Private _szLotAddress2 As String
	
	Private _szLotCounty As String
	
	Private _szLotCity As String
	
	Private _sStateCode As String
	
	Private _szLotZipcode As String
	
	Private _lLotCountryID As System.Nullable(Of Integer)
	
	Private _bytLotDisabled As System.Nullable(Of Byte)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyID() As Integer
		Get
			Return Me._lCompanyID
		End Get
		Set
			If ((Me._lCompanyID = value)  _
						= false) Then
				Me._lCompanyID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyLocationID() As Integer
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If ((Me._lCompanyLocationID = value)  _
						= false) Then
				Me._lCompanyLocationID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLotLocationID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyLotLocationID() As Integer
		Get
			Return Me._lCompanyLotLocationID
		End Get
		Set
			If ((Me._lCompanyLotLocationID = value)  _
						= false) Then
				Me._lCompanyLotLocationID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotLocationName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szLotLocationName() As String
		Get
			Return Me._szLotLocationName
		End Get
		Set
			If (String.Equals(Me._szLotLocationName, value) = false) Then
				Me._szLotLocationName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szLotAddress1() As String
		Get
			Return Me._szLotAddress1
		End Get
		Set
			If (String.Equals(Me._szLotAddress1, value) = false) Then
				Me._szLotAddress1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress2", DbType:="VarChar(50)")>  _
	Public Property szLotAddress2() As String
		Get
			Return Me._szLotAddress2
		End Get
		Set
			If (String.Equals(Me._szLotAddress2, value) = false) Then
				Me._szLotAddress2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCounty", DbType:="VarChar(50)")>  _
	Public Property szLotCounty() As String
		Get
			Return Me._szLotCounty
		End Get
		Set
			If (String.Equals(Me._szLotCounty, value) = false) Then
				Me._szLotCounty = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szLotCity() As String
		Get
			Return Me._szLotCity
		End Get
		Set
			If (String.Equals(Me._szLotCity, value) = false) Then
				Me._szLotCity = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotZipcode", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property szLotZipcode() As String
		Get
			Return Me._szLotZipcode
		End Get
		Set
			If (String.Equals(Me._szLotZipcode, value) = false) Then
				Me._szLotZipcode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotCountryID", DbType:="Int")>  _
	Public Property lLotCountryID() As System.Nullable(Of Integer)
		Get
			Return Me._lLotCountryID
		End Get
		Set
			If (Me._lLotCountryID.Equals(value) = false) Then
				Me._lLotCountryID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLotDisabled", DbType:="TinyInt")>  _
	Public Property bytLotDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._bytLotDisabled
		End Get
		Set
			If (Me._bytLotDisabled.Equals(value) = false) Then
				Me._bytLotDisabled = value
			End If
		End Set
	End Property
End Class
