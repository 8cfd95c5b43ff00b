' Maps the table dbo.tblModuleHistory for LINQ to SQL, one object per stored history entry. Each
' entry holds identifying numbers, an optional location, related id and category, a type label and
' a text body of up to 4096 characters. Every setter follows the same sequence: compare, raise
' PropertyChanging, store, then raise PropertyChanged with the property's name. All three steps
' are skipped when the value is unchanged. This lets a tracking DataContext record original values
' before the first edit, and lets bound views refresh after it.
Imports System.Data.Linq.Mapping
Imports System.Reflection, System.Web
Imports System.ComponentModel

<Table(Name:="dbo.tblModuleHistory")> _
Partial Public Class tblModuleHistory_List
Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


''' <summary>
''' LINQ to SQL writes this field directly through Storage when rows are read, and again after an
''' insert when the database returns the identity value.
''' </summary>
Private _lModuleHistoryID As Integer
Private _lOCID As Integer
Private _lOLID As Integer
Private _lModuleID As Integer
Private _lCompanyLocationID As System.Nullable(Of Integer)
Private _lRelatedID As System.Nullable(Of Integer)
Private _lHistoryCategory As System.Nullable(Of Short)
Private _szHistoryType As String
Private _szHistory As String
Private _szInsertID As String
Private _dtInsertDate As System.Nullable(Of DateTime)
Public Sub New()
End Sub
''' <summary>
''' This is an identity key, so any value set on a new entry is not sent with the insert. The
''' database numbers the row, and AutoSync.OnInsert copies that number back here once SubmitChanges
''' has run.
''' </summary>
<Column(Storage:="_lModuleHistoryID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
Public Property lModuleHistoryID() As Integer
Get
	Return Me._lModuleHistoryID
End Get
Set(value As Integer)
	If ((Me._lModuleHistoryID = value)  _
				= false) Then
		Me.SendPropertyChanging
		Me._lModuleHistoryID = value
		Me.SendPropertyChanged("lModuleHistoryID")
	End If
End Set
End Property

<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
Public Property lOCID() As Integer
Get
	Return Me._lOCID
End Get
Set(value As Integer)
	' Only a different number passes this test, so assigning the value already held raises no
	' events.
	If ((Me._lOCID = value)  _
				= false) Then
		Me.SendPropertyChanging
		Me._lOCID = value
		Me.SendPropertyChanged("lOCID")
	End If
End Set
End Property

<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
Public Property lOLID() As Integer
Get
	Return Me._lOLID
End Get
Set(value As Integer)
	If ((Me._lOLID = value)  _
				= false) Then
		Me.SendPropertyChanging
		Me._lOLID = value
		Me.SendPropertyChanged("lOLID")
	End If
End Set
End Property

<Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
Public Property lModuleID() As Integer
Get
	Return Me._lModuleID
End Get
Set(value As Integer)
	If ((Me._lModuleID = value)  _
				= false) Then
		Me.SendPropertyChanging
		Me._lModuleID = value
		Me.SendPropertyChanged("lModuleID")
	End If
End Set
End Property

<Column(Storage:="_lCompanyLocationID", DbType:="Int")> _
Public Property lCompanyLocationID() As System.Nullable(Of Integer)
Get
	Return Me._lCompanyLocationID
End Get
Set(value As System.Nullable(Of Integer))
	' Nullable Equals makes Nothing equal to Nothing and unequal to any number. So clearing an
	' already empty location does nothing, while clearing location 12 raises both events.
	If (Me._lCompanyLocationID.Equals(value) = false) Then
		Me.SendPropertyChanging
		Me._lCompanyLocationID = value
		Me.SendPropertyChanged("lCompanyLocationID")
	End If
End Set
End Property

<Column(Storage:="_lRelatedID", DbType:="Int")> _
Public Property lRelatedID() As System.Nullable(Of Integer)
Get
	Return Me._lRelatedID
End Get
Set(value As System.Nullable(Of Integer))
	If (Me._lRelatedID.Equals(value) = false) Then
		Me.SendPropertyChanging
		Me._lRelatedID = value
		Me.SendPropertyChanged("lRelatedID")
	End If
End Set
End Property

<Column(Storage:="_lHistoryCategory", DbType:="SmallInt")> _
Public Property lHistoryCategory() As System.Nullable(Of Short)
Get
	Return Me._lHistoryCategory
End Get
Set(value As System.Nullable(Of Short))
	If (Me._lHistoryCategory.Equals(value) = false) Then
		Me.SendPropertyChanging
		Me._lHistoryCategory = value
		Me.SendPropertyChanged("lHistoryCategory")
	End If
End Set
End Property

''' <summary>
''' CanBeNull false marks the value as required, but the setter still accepts Nothing. A caller must
''' therefore supply text before the row is submitted, or the NOT NULL column rejects it.
''' </summary>
<Column(Storage:="_szHistoryType", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)> _
Public Property szHistoryType() As String
Get
	Return Me._szHistoryType
End Get
Set(value As String)
	If (String.Equals(Me._szHistoryType, value) = false) Then
		Me.SendPropertyChanging
		Me._szHistoryType = value
		Me.SendPropertyChanged("szHistoryType")
	End If
End Set
End Property

''' <summary>
''' The setter neither trims nor checks length, so the 4096-character limit is left to the database.
''' </summary>
<Column(Storage:="_szHistory", DbType:="VarChar(4096) NOT NULL", CanBeNull:=false)> _
Public Property szHistory() As String
Get
	Return Me._szHistory
End Get
Set(value As String)
	' Ordinal String.Equals treats text that differs only in case or a trailing space as a new
	' value, and fires both events.
	If (String.Equals(Me._szHistory, value) = false) Then
		Me.SendPropertyChanging
		Me._szHistory = value
		Me.SendPropertyChanged("szHistory")
	End If
End Set
End Property

<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
Public Property szInsertID() As String
Get
	Return Me._szInsertID
End Get
Set(value As String)
	If (String.Equals(Me._szInsertID, value) = false) Then
		Me.SendPropertyChanging
		Me._szInsertID = value
		Me.SendPropertyChanged("szInsertID")
	End If
End Set
End Property

<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
Public Property dtInsertDate() As System.Nullable(Of DateTime)
Get
	Return Me._dtInsertDate
End Get
Set(value As System.Nullable(Of DateTime))
	If (Me._dtInsertDate.Equals(value) = false) Then
		Me.SendPropertyChanging
		Me._dtInsertDate = value
		Me.SendPropertyChanged("dtInsertDate")
	End If
End Set
End Property

Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
Protected Overridable Sub SendPropertyChanging()
If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
			= true) Then
	' Every PropertyChanging notice shares the one empty-name args object from the shared field
	' below, so handlers cannot tell which property is about to change.
	RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
End If
End Sub

Protected Overridable Sub SendPropertyChanged(propertyName As [String])
If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
			= true) Then
	' Each call builds a fresh args object carrying the actual name, such as "szHistory".
	RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
End If
End Sub

''' <summary>
''' One instance serves every object, which avoids creating an args object for each change notice.
''' </summary>
Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
