' Maps rows of the dbo.ViewModuleBilling view onto plain LINQ to SQL properties for reading
' billing entries together with company and module details. Each property is backed by a private
' field named in its Column attribute's Storage, so the DataContext fills those fields directly
' when it materializes a query row and never goes through the setters. Unlike
' tblModuleBilling_All, the class raises no change notifications, so a DataContext can only detect
' edits by comparing against copies it keeps itself. Nullable types follow the DbType: columns
' without NOT NULL map to Nullable fields.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' No Column here sets IsPrimaryKey, so LINQ to SQL can query this class but cannot insert, update
''' or delete rows through it.
''' </summary>
<Table(Name:="dbo.ViewModuleBilling")> _
Public Class ViewModuleBilling_All
	
	Private _lModuleBillingID As Integer
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lModuleID As Integer
	
	''' <summary>
	''' A NULL column value arrives as a Nullable with HasValue False, not as 0, so callers must
	''' check HasValue before reading Value.
	''' </summary>
	Private _lCompanyLocationID As System.Nullable(Of Integer)

	Private _lPaymentType As Short
	
	''' <summary>
	''' The SQL Money column maps to Decimal, which keeps its four decimal places exactly instead of
	''' rounding them through floating point.
	''' </summary>
	Private _cPaymentAmount As Decimal
	
	Private _lPaymentStatus As System.Nullable(Of Short)
	
	Private _szNotes As String
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of DateTime)
	
	Private _szCompanyName As String
	
	Private _szText As String
	
	Private _lHours As System.Nullable(Of Integer)
	
	Private _lCompanyTypeID As Integer
	
	Private _lBillingType As System.Nullable(Of Integer)
	
	Private _lCompanyBillingType As System.Nullable(Of Short)

	''' <summary>
	''' LINQ to SQL needs a public parameterless constructor to create an instance for each row it
	''' reads.
	''' </summary>
	Public Sub New()
		End Sub
		
	''' <summary>
	''' The Storage name must match the field name exactly, because the mapper writes
	''' _lModuleBillingID by reflection and bypasses the setter.
	''' </summary>
	<Column(Storage:="_lModuleBillingID", DbType:="Int NOT NULL")> _
	Public Property lModuleBillingID() As Integer
		Get
			Return Me._lModuleBillingID
		End Get
		Set(ByVal value As Integer)
			' Without notification events, the equality guard only skips a write of an identical
			' value; the result is the same either way.
			If ((Me._lModuleBillingID = value)  _
						= false) Then
				Me._lModuleBillingID = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOCID = value)  _
						= false) Then
				Me._lOCID = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOLID = value)  _
						= false) Then
				Me._lOLID = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
	Public Property lModuleID() As Integer
		Get
			Return Me._lModuleID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lModuleID = value)  _
						= false) Then
				Me._lModuleID = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lCompanyLocationID", DbType:="Int")> _
	Public Property lCompanyLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLocationID
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' Nullable Equals treats Nothing and Nothing as equal but Nothing and 0 as different,
			' so setting 0 over a NULL value does assign.
			If (Me._lCompanyLocationID.Equals(value) = false) Then
				Me._lCompanyLocationID = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lPaymentType", DbType:="SmallInt NOT NULL")> _
	Public Property lPaymentType() As Short
		Get
			Return Me._lPaymentType
		End Get
		Set(ByVal value As Short)
			If ((Me._lPaymentType = value)  _
						= false) Then
				Me._lPaymentType = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_cPaymentAmount", DbType:="Money NOT NULL")> _
	Public Property cPaymentAmount() As Decimal
		Get
			Return Me._cPaymentAmount
		End Get
		Set(ByVal value As Decimal)
			If ((Me._cPaymentAmount = value)  _
						= false) Then
				Me._cPaymentAmount = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lPaymentStatus", DbType:="SmallInt")> _
	Public Property lPaymentStatus() As System.Nullable(Of Short)
		Get
			Return Me._lPaymentStatus
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._lPaymentStatus.Equals(value) = false) Then
				Me._lPaymentStatus = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_szNotes", DbType:="VarChar(1024)")> _
	Public Property szNotes() As String
		Get
			Return Me._szNotes
		End Get
		Set(ByVal value As String)
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' Nothing and "" count as different and "A" over "a" assigns.
			If (String.Equals(Me._szNotes, value) = false) Then
				Me._szNotes = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me._szInsertID = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
	Public Property dtInsertDate() As System.Nullable(Of DateTime)
		Get
			Return Me._dtInsertDate
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me._dtInsertDate = value
			End If
		End Set
	End Property
		
	''' <summary>
	''' NOT NULL with CanBeNull False tells the mapper the column never holds NULL; the field itself
	''' is still Nothing on a new instance until a row is loaded or the property is set.
	''' </summary>
	<Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)> _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szCompanyName, value) = false) Then
				Me._szCompanyName = value
			End If
		End Set
	End Property
		
	''' <summary>
	''' Same name and VarChar(50) size as the module text column mapped in tblModule_All.
	''' </summary>
	<Column(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
	Public Property szText() As String
		Get
			Return Me._szText
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szText, value) = false) Then
				Me._szText = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lHours", DbType:="Int")> _
	Public Property lHours() As System.Nullable(Of Integer)
		Get
			Return Me._lHours
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lHours.Equals(value) = false) Then
				Me._lHours = value
			End If
		End Set
	End Property

	<Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")> _
	Public Property lCompanyTypeID() As Integer
		Get
			Return Me._lCompanyTypeID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lCompanyTypeID = value)  _
						= false) Then
				Me._lCompanyTypeID = value
			End If
		End Set
	End Property
		
	''' <summary>
	''' lBillingType is a nullable Int, while lCompanyBillingType below is a nullable SmallInt, so
	''' the two cannot be assigned to each other without conversion.
	''' </summary>
	<Column(Storage:="_lBillingType", DbType:="Int")> _
	Public Property lBillingType() As System.Nullable(Of Integer)
		Get
			Return Me._lBillingType
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lBillingType.Equals(value) = false) Then
				Me._lBillingType = value
			End If
		End Set
	End Property
		
	<Column(Storage:="_lCompanyBillingType", DbType:="SmallInt")> _
	Public Property lCompanyBillingType() As System.Nullable(Of Short)
		Get
			Return Me._lCompanyBillingType
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._lCompanyBillingType.Equals(value) = false) Then
				Me._lCompanyBillingType = value
			End If
		End Set
	End Property
		
End Class
