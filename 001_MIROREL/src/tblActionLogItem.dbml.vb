' Maps rows of dbo.tblActionLogItem for LINQ to SQL as a two-column entity keyed by lActionItemID.
' Each setter acts only when the value differs: it raises PropertyChanging, stores the value, then
' raises PropertyChanged with the property name, so a tracking DataContext can snapshot the object
' and mark it changed.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblActionLogItem")> _
Public Class tblActionLogItem_Assignment
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' One shared args object with an empty name serves every PropertyChanging raise, so listeners
	''' cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _lActionItemID As Integer

	Private _sAssignmentID As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_lActionItemID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lActionItemID() As Integer
		Get
			Return Me._lActionItemID
		End Get
		Set
			' Equal values, e.g. assigning 0 to a fresh object, raise no events and leave the
			' entity unmarked.
			If ((Me._lActionItemID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lActionItemID = value
				Me.SendPropertyChanged("lActionItemID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, so changing "ab" to "AB" counts as a
			' change.
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
