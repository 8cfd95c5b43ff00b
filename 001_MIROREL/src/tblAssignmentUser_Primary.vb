' Maps the same dbo.tblAssignmentUsers table as tblAssignmentUser_All, but only six of its columns
' and without change notification. No column is marked as primary key, so LINQ to SQL treats the
' type as read-only. Queries can return it, but the DataContext will not insert, update or delete
' through it.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.tblAssignmentUsers")> _
Public Partial Class tblAssignmentUser_Primary
	
	Private _sAssignmentUsersID As String
	
	Private _sAssignmentID As String
	
	Private _lUsersID As Integer
	
	Private _bytPrimary As System.Nullable(Of Byte)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' tblAssignmentUser_All marks this same column IsPrimaryKey. Here it is a plain column, so
	''' rows are not matched by identity and each query returns new objects.
	''' </summary>
	<Column(Storage:="_sAssignmentUsersID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentUsersID() As String
		Get
			Return Me._sAssignmentUsersID
		End Get
		Set
			' The setters only compare and store. Because no events are raised, a DataContext has
			' nothing to track even if the object is changed.
			If (String.Equals(Me._sAssignmentUsersID, value) = false) Then
				Me._sAssignmentUsersID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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
	
	<Column(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me._lUsersID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytPrimary", DbType:="TinyInt")>  _
	Public Property bytPrimary() As System.Nullable(Of Byte)
		Get
			Return Me._bytPrimary
		End Get
		Set
			If (Me._bytPrimary.Equals(value) = false) Then
				Me._bytPrimary = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
	
End Class
