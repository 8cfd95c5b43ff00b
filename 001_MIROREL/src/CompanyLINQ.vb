' Maps two narrow views of the same dbo.tblCompany table for LINQ to SQL. tblCompany_ListBox
' carries the ID, lOCID, name and type columns, and tblCompany_CompanyRestriction adds
' lCompanyRestrictionTypeID. A query through either class selects only the columns that class
' maps, and an update writes back only changed members. Both use lCompanyID as primary key, but a
' context caches each type separately, so loading one company through both gives two independent
' objects whose edits are not merged. Setters keep the compare, raise-changing, assign,
' raise-changed order that change tracking relies on.
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompany")> _
Partial Public Class tblCompany_ListBox
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared empty-name argument serves every PropertyChanging raise, since that notice
	''' carries no property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCompanyID As Integer
	
	Private _lOCID As System.Nullable(Of Integer)
	
	Private _szCompanyName As String
	
	Private _lCompanyTypeID As Integer
	
	#Region "Extensibility Method Definitions"
	
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key without IsDbGenerated, so an inserted object must carry its own value; LINQ to
	''' SQL sends whatever the field holds, which is 0 on a new instance that was never set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lCompanyID() As Integer
		Get
			Return Me._lCompanyID
		End Get
		Set
			If ((Me._lCompanyID = value)  _
						=false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable here, unlike the NOT NULL lOCID of tblCompanyImage, so code joining the two must
	''' handle Nothing; Nothing to Nothing raises no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int")>  _
	Public Property lOCID() As System.Nullable(Of Integer)
		Get
			Return Me._lOCID
		End Get
		Set
			If (Me._lOCID.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull is false and the column is VarChar(70) NOT NULL, so a name must be assigned before
	''' submitting; the length limit is enforced by the database, not by this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			' The comparison is ordinal, so changing only letter case, as from "abc" to "ABC",
			' counts as a change and raises both events.
			If (String.Equals(Me._szCompanyName, value)=false) Then
				Me.SendPropertyChanging
				Me._szCompanyName = value
				Me.SendPropertyChanged("szCompanyName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyTypeID() As Integer
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If ((Me._lCompanyTypeID = value)  _
						=false) Then
				Me.SendPropertyChanging
				Me._lCompanyTypeID = value
				Me.SendPropertyChanged("lCompanyTypeID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises only when a handler is attached, which may not be the case for an object no context
	''' has tracked.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompany")> _
Partial Public Class tblCompany_CompanyRestriction
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCompanyID As Integer
	
	Private _lOCID As System.Nullable(Of Integer)
	
	Private _szCompanyName As String
	
	Private _lCompanyTypeID As Integer
	
	''' <summary>
	''' The only column this class adds over tblCompany_ListBox.
	''' </summary>
	Private _lCompanyRestrictionTypeID As System.Nullable(Of Integer)
	
	#Region "Extensibility Method Definitions"
	
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lCompanyID() As Integer
		Get
			Return Me._lCompanyID
		End Get
		Set
			If ((Me._lCompanyID = value)  _
						=false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int")>  _
	Public Property lOCID() As System.Nullable(Of Integer)
		Get
			Return Me._lOCID
		End Get
		Set
			If (Me._lOCID.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szCompanyName() As String
		Get
			Return Me._szCompanyName
		End Get
		Set
			If (String.Equals(Me._szCompanyName, value)=false) Then
				Me.SendPropertyChanging
				Me._szCompanyName = value
				Me.SendPropertyChanged("szCompanyName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyTypeID() As Integer
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If ((Me._lCompanyTypeID = value)  _
						=false) Then
				Me.SendPropertyChanging
				Me._lCompanyTypeID = value
				Me.SendPropertyChanged("lCompanyTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyRestrictionTypeID", DbType:="Int")>  _
	Public Property lCompanyRestrictionTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyRestrictionTypeID
		End Get
		Set
			' Nullable comparison: Nothing to 3 raises both events, Nothing to Nothing raises
			' none, and Nothing is stored as NULL.
			If (Me._lCompanyRestrictionTypeID.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._lCompanyRestrictionTypeID = value
				Me.SendPropertyChanged("lCompanyRestrictionTypeID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Carries the property name so listeners can tell which of the five mapped values changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
