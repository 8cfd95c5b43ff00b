' Maps the personal property status table to an entity with an integer key and a required name,
' for use through a LINQ to SQL context. Each setter acts only when the value really differs: it
' raises PropertyChanging, writes the field, then raises PropertyChanged. This lets the context
' record the original values just before the first change.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidPersonalPropertyStatus")>  _
Public Class tblValidPersonalPropertyStatus_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One event-args instance with an empty property name is reused for every PropertyChanging
	''' event, because listeners are told only that some property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lPersonalPropertyStatusID As Integer
	
	Private _szPersonalPropertyStatusName As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPersonalPropertyStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lPersonalPropertyStatusID() As Integer
		Get
			Return Me._lPersonalPropertyStatusID
		End Get
		Set
			' Writing the current value again, for example 7 over 7, raises no events, so the
			' context does not see the entity as modified.
			If ((Me._lPersonalPropertyStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPersonalPropertyStatusID = value
				Me.SendPropertyChanged("lPersonalPropertyStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPersonalPropertyStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szPersonalPropertyStatusName() As String
		Get
			Return Me._szPersonalPropertyStatusName
		End Get
		Set
			' The shared String.Equals handles Nothing on either side, so setting Nothing over
			' Nothing raises no events.
			If (String.Equals(Me._szPersonalPropertyStatusName, value) = false) Then
				Me.SendPropertyChanging
				Me._szPersonalPropertyStatusName = value
				Me.SendPropertyChanged("szPersonalPropertyStatusName")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class
