' Maps one row of dbo.tblOutsourceAssignmentRelationship to an object for LINQ to SQL. Each column
' is held in a private field and exposed through a property whose Column attribute names that
' field as storage. Every setter follows one order: compare the old and new values, call
' SendPropertyChanging, assign, then call SendPropertyChanged with the property's name. A listener
' such as a DataContext change tracker therefore sees the old value on the first event and the new
' one on the second, and assigning an equal value raises neither.
Imports System.ServiceModel
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblOutsourceAssignmentRelationship")>  _
Public Class tblOutsourceAssignmentRelationship_Count
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every row, so no allocation happens per change; its empty
	''' property name means PropertyChanging handlers cannot learn from the arguments which property
	''' is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sOutsourceAssignmentRelationshipID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sPrimaryAssignmentID As String
	
	Private _sSecondaryAssignmentID As String
	
	Private _lSecondaryCompanyID As Integer
	
	Private _lSecondaryCompanyLocationID As Integer
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Primary key in a fixed-width Char(36) column. String.Equals here is ordinal and
	''' case-sensitive, so replacing "AB" with "ab" counts as a change, and so does replacing
	''' Nothing with an empty string.
	''' </summary>
	<Column(Storage:="_sOutsourceAssignmentRelationshipID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sOutsourceAssignmentRelationshipID() As String
		Get
			Return Me._sOutsourceAssignmentRelationshipID
		End Get
		Set
			If (String.Equals(Me._sOutsourceAssignmentRelationshipID, value) = false) Then
				Me.SendPropertyChanging
				Me._sOutsourceAssignmentRelationshipID = value
				Me.SendPropertyChanged("sOutsourceAssignmentRelationshipID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' A new instance starts at 0, so assigning 0 first raises no events, while assigning 7
			' raises PropertyChanging, stores 7, then raises PropertyChanged("lOCID").
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_sPrimaryAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sPrimaryAssignmentID() As String
		Get
			Return Me._sPrimaryAssignmentID
		End Get
		Set
			If (String.Equals(Me._sPrimaryAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sPrimaryAssignmentID = value
				Me.SendPropertyChanged("sPrimaryAssignmentID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_sSecondaryAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sSecondaryAssignmentID() As String
		Get
			Return Me._sSecondaryAssignmentID
		End Get
		Set
			If (String.Equals(Me._sSecondaryAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sSecondaryAssignmentID = value
				Me.SendPropertyChanged("sSecondaryAssignmentID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lSecondaryCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lSecondaryCompanyID() As Integer
		Get
			Return Me._lSecondaryCompanyID
		End Get
		Set
			If ((Me._lSecondaryCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lSecondaryCompanyID = value
				Me.SendPropertyChanged("lSecondaryCompanyID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lSecondaryCompanyLocationID", DbType:="Int NOT NULL")>  _
	Public Property lSecondaryCompanyLocationID() As Integer
		Get
			Return Me._lSecondaryCompanyLocationID
		End Get
		Set
			If ((Me._lSecondaryCompanyLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lSecondaryCompanyLocationID = value
				Me.SendPropertyChanged("lSecondaryCompanyLocationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Tests the event's delegate so that nothing is raised when no handler is attached;
	''' Overridable lets a subclass hook every pending property change in one place.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, tblOutsourceAssignmentRelationship_Count.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Allocates new arguments on each call, carrying the name the setter passed, so that handlers
	''' can tell which property changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
