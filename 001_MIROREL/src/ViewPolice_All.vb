''' <summary>
''' Holds one row of dbo.ViewPolice as LINQ to SQL reads it; each property is bound by its
''' ColumnAttribute, and materialization writes the private field named in Storage directly. No
''' column is marked as primary key, so LINQ to SQL treats the type as read-only and refuses
''' inserts, updates and deletes of it through SubmitChanges. The class raises no change
''' notifications, and each setter only skips an assignment when the new value equals the current
''' one.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewPolice")> _
Public Class ViewPolice_All
	
	Private _lPoliceID As Integer
	
	Private _szRecordID As String
	
	Private _szDepartmentType As String
	
	Private _szFirstName As String
	
	Private _szLastName As String
	
	Private _szTitile As String
	
	Private _szDepartmentName As String
	
	Private _szPhysicalAddress1 As String
	
	Private _szPhysicalAddress2 As String
	
	Private _szPhysicalCity As String
	
	Private _sPhysicalStateCode As String
	
	Private _szPhysicalZip As String
	
	Private _szPhoneNumber As String
	
	Private _szFaxNumber As String
	
	Private _szCounty As String
	
	Private _lPhysicalStateID As System.Nullable(Of Integer)
	
	Private _lDepartmentTypeID As System.Nullable(Of Integer)
	
	Private _szDisplay As String
	
	Private _szLatitude As String
	
	Private _szLongitude As String
	
	Private _bytDisabled As System.Nullable(Of Boolean)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database assigns this IDENTITY value; IsDbGenerated leaves it out of any INSERT, and
	''' AutoSync.Always tells LINQ to SQL to read it back after each insert or update it submits.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPoliceID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true)>  _
	Public Property lPoliceID() As Integer
		Get
			Return Me._lPoliceID
		End Get
		Set
			' Plain = works here because an Integer is never Nothing; the nullable properties
			' below need Equals instead.
			If ((Me._lPoliceID = value)  _
						= false) Then
				Me._lPoliceID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull:=False records that the column is NOT NULL, so rows read from the view carry a
	''' value here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecordID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szRecordID() As String
		Get
			Return Me._szRecordID
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side, treating two Nothings as equal,
			' and compares ordinally, so "Smith" and "SMITH" count as different and the field is
			' replaced.
			If (String.Equals(Me._szRecordID, value) = false) Then
				Me._szRecordID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDepartmentType", DbType:="VarChar(50)")>  _
	Public Property szDepartmentType() As String
		Get
			Return Me._szDepartmentType
		End Get
		Set
			If (String.Equals(Me._szDepartmentType, value) = false) Then
				Me._szDepartmentType = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTitile", DbType:="VarChar(50)")>  _
	Public Property szTitile() As String
		Get
			Return Me._szTitile
		End Get
		Set
			If (String.Equals(Me._szTitile, value) = false) Then
				Me._szTitile = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDepartmentName", DbType:="VarChar(50)")>  _
	Public Property szDepartmentName() As String
		Get
			Return Me._szDepartmentName
		End Get
		Set
			If (String.Equals(Me._szDepartmentName, value) = false) Then
				Me._szDepartmentName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalAddress1", DbType:="VarChar(50)")>  _
	Public Property szPhysicalAddress1() As String
		Get
			Return Me._szPhysicalAddress1
		End Get
		Set
			If (String.Equals(Me._szPhysicalAddress1, value) = false) Then
				Me._szPhysicalAddress1 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalAddress2", DbType:="VarChar(60)")>  _
	Public Property szPhysicalAddress2() As String
		Get
			Return Me._szPhysicalAddress2
		End Get
		Set
			If (String.Equals(Me._szPhysicalAddress2, value) = false) Then
				Me._szPhysicalAddress2 = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalCity", DbType:="VarChar(50)")>  _
	Public Property szPhysicalCity() As String
		Get
			Return Me._szPhysicalCity
		End Get
		Set
			If (String.Equals(Me._szPhysicalCity, value) = false) Then
				Me._szPhysicalCity = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(2) is fixed width: SQL Server pads a one-character code with a trailing space, so a
	''' value read back as "X " does not equal "X" under String.Equals.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhysicalStateCode", DbType:="Char(2)")>  _
	Public Property sPhysicalStateCode() As String
		Get
			Return Me._sPhysicalStateCode
		End Get
		Set
			If (String.Equals(Me._sPhysicalStateCode, value) = false) Then
				Me._sPhysicalStateCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhysicalZip", DbType:="VarChar(10)")>  _
	Public Property szPhysicalZip() As String
		Get
			Return Me._szPhysicalZip
		End Get
		Set
			If (String.Equals(Me._szPhysicalZip, value) = false) Then
				Me._szPhysicalZip = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(12) pads the same way: a ten-character number stored here comes back with two trailing
	''' spaces, so trim it before comparing or formatting.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhoneNumber", DbType:="Char(12)")>  _
	Public Property szPhoneNumber() As String
		Get
			Return Me._szPhoneNumber
		End Get
		Set
			If (String.Equals(Me._szPhoneNumber, value) = false) Then
				Me._szPhoneNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFaxNumber", DbType:="Char(12)")>  _
	Public Property szFaxNumber() As String
		Get
			Return Me._szFaxNumber
		End Get
		Set
			If (String.Equals(Me._szFaxNumber, value) = false) Then
				Me._szFaxNumber = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>  _
	Public Property szCounty() As String
		Get
			Return Me._szCounty
		End Get
		Set
			If (String.Equals(Me._szCounty, value) = false) Then
				Me._szCounty = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable(Of Integer) maps the nullable Int column; Nothing stands for SQL NULL and is
	''' distinct from 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhysicalStateID", DbType:="Int")>  _
	Public Property lPhysicalStateID() As System.Nullable(Of Integer)
		Get
			Return Me._lPhysicalStateID
		End Get
		Set
			' Equals is used because VB's = on nullables yields Nothing when either side is
			' Nothing, and If treats that as False, so a change from Nothing to 5 would be
			' skipped; Nullable.Equals returns False there and the value is assigned.
			If (Me._lPhysicalStateID.Equals(value) = false) Then
				Me._lPhysicalStateID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDepartmentTypeID", DbType:="Int")>  _
	Public Property lDepartmentTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lDepartmentTypeID
		End Get
		Set
			If (Me._lDepartmentTypeID.Equals(value) = false) Then
				Me._lDepartmentTypeID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(230) is wider than the name and address columns; this class does not build the text
	''' and keeps it as the view returns it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", DbType:="VarChar(230)")>  _
	Public Property szDisplay() As String
		Get
			Return Me._szDisplay
		End Get
		Set
			If (String.Equals(Me._szDisplay, value) = false) Then
				Me._szDisplay = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Coordinates are held as text of up to 20 characters, not as numbers, so any distance or map
	''' calculation must parse them first, and parsing fails on Nothing or empty text.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(20)")>  _
	Public Property szLatitude() As String
		Get
			Return Me._szLatitude
		End Get
		Set
			If (String.Equals(Me._szLatitude, value) = false) Then
				Me._szLatitude = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(20)")>  _
	Public Property szLongitude() As String
		Get
			Return Me._szLongitude
		End Get
		Set
			If (String.Equals(Me._szLongitude, value) = false) Then
				Me._szLongitude = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' A nullable Boolean from a Bit column has three states, True, False and Nothing for NULL; a
	''' test such as If row.bytDisabled Then treats Nothing the same as False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", DbType:="Bit")>  _
	Public Property bytDisabled() As System.Nullable(Of Boolean)
		Get
			Return Me._bytDisabled
		End Get
		Set
			' Equals of Nothing against False returns False, so setting False over NULL does
			' assign.
			If (Me._bytDisabled.Equals(value) = false) Then
				Me._bytDisabled = value
			End If
		End Set
	End Property
End Class
