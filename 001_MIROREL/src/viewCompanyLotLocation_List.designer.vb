Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewCompanyLotLocation")>  _
Public Class viewCompanyLotLocation_List
	
	Private _lCompanyID As Integer
	
	Private _lCompanyLocationID As Integer
	
	Private _lCompanyLotLocationID As Integer
	
	Private _szCompanyName As String
	
	Private _szLotLocationName As String
	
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
