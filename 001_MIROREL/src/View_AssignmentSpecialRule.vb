' Maps each row of the view dbo.View_AssignmentSpecialRule onto a plain object, with LINQ to SQL
' filling the private field named by each Storage setting. No column is marked IsPrimaryKey, so a
' context can query these rows but rejects inserts, updates and deletes of them. The class raises
' no change notifications, and each setter stores a value only when it differs from the current
' one.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.View_AssignmentSpecialRule")> _
Public Class View_AssignmentSpecialRule
	Private _lAssignmentSpecialRuleID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _lSpecialRuleTypeID As Integer
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _szSpecialRuleTypeName As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Because Storage names the field, LINQ to SQL writes the field directly when it loads a row
	''' and does not run this setter.
	''' </summary>
	<Column(Storage:="_lAssignmentSpecialRuleID", DbType:="Int NOT NULL")> _
	Public Property lAssignmentSpecialRuleID() As Integer
		Get
			Return Me._lAssignmentSpecialRuleID
		End Get
		Set
			' With no events to raise, this guard only skips a redundant write: setting 5 over 5
			' changes nothing.
			If ((Me._lAssignmentSpecialRuleID = value)  _
						= false) Then
				Me._lAssignmentSpecialRuleID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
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
	
	''' <summary>
	''' Int without NOT NULL, so the property is Nullable and a NULL in the row reads back as
	''' Nothing with HasValue False.
	''' </summary>
	<Column(Storage:="_lORID", DbType:="Int")> _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats Nothing as equal to Nothing and otherwise compares the
			' numbers. So Nothing over Nothing or 3 over 3 skips the write, while 3 over Nothing
			' stores it.
			If (Me._lORID.Equals(value) = false) Then
				Me._lORID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me._lOLID = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Char(36) is fixed length, so SQL Server returns a shorter stored value padded with trailing
	''' spaces up to 36 characters.
	''' </summary>
	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)> _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side and compares ordinally, so "abc"
			' over "ABC" counts as a change.
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me._sAssignmentID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lSpecialRuleTypeID", DbType:="Int NOT NULL")> _
	Public Property lSpecialRuleTypeID() As Integer
		Get
			Return Me._lSpecialRuleTypeID
		End Get
		Set
			If ((Me._lSpecialRuleTypeID = value)  _
						= false) Then
				Me._lSpecialRuleTypeID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me._dtLastUpdateDate = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set
			If (String.Equals(Me._szLastUpdateID, value) = false) Then
				Me._szLastUpdateID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me._dtLastSyncDate = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, a range of -32768 to 32767. It is not marked IsVersion, so LINQ to
	''' SQL treats it as an ordinary column.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me._iConcurrencyID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szSpecialRuleTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
	Public Property szSpecialRuleTypeName() As String
		Get
			Return Me._szSpecialRuleTypeName
		End Get
		Set
			If (String.Equals(Me._szSpecialRuleTypeName, value) = false) Then
				Me._szSpecialRuleTypeName = value
			End If
		End Set
	End Property
End Class
