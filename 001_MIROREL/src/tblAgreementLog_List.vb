' Maps a narrower view of dbo.tblAgreementLog for LINQ to SQL with only szAgreementLogID,
' lAgreementID, lUsersID and dtAgreementDate, so queries through this class read just those four
' columns. Setters raise PropertyChanging, write the field, then raise PropertyChanged, and skip
' all three when the value is unchanged.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.SqlClient



''' <summary>
''' Same table as tblAgreementLog_All; an instance of this class carries none of the other columns,
''' so code that needs them must load the full class instead.
''' </summary>
<Table(Name:="dbo.tblAgreementLog")>  _
Public Class tblAgreementLog_List
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	Private _szAgreementLogID As String
	
	Private _lAgreementID As Integer
	
	Private _lUsersID As Integer
	
	Private _dtAgreementDate As Date
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Same 36-character key as the full class; it identifies the row for tracking and for updates
	''' and deletes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAgreementLogID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property szAgreementLogID() As String
		Get
			Return Me._szAgreementLogID
		End Get
		Set
			If (String.Equals(Me._szAgreementLogID, value) = false) Then
				Me.SendPropertyChanging
				Me._szAgreementLogID = value
				Me.SendPropertyChanged("szAgreementLogID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementID", DbType:="Int NOT NULL")>  _
	Public Property lAgreementID() As Integer
		Get
			Return Me._lAgreementID
		End Get
		Set
			' Integer comparison: assigning 42 when the field already holds 42 raises no events
			' and leaves the entity unmodified.
			If ((Me._lAgreementID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAgreementID = value
				Me.SendPropertyChanged("lAgreementID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAgreementDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtAgreementDate() As Date
		Get
			Return Me._dtAgreementDate
		End Get
		Set
			If ((Me._dtAgreementDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtAgreementDate = value
				Me.SendPropertyChanged("dtAgreementDate")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Uses the shared empty-name arguments, so listeners learn that something will change but not
	''' which property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the field holds the new value; the literal name must match the property name
	''' for bound listeners to react.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
