' Maps rows of dbo.tblValidMessageObjectSubType to objects that LINQ to SQL can load, track and
' save, with one private field and one public property per column. The Column attributes name
' those fields as Storage, so loaded rows fill the fields directly, while code that sets a
' property goes through its setter. A setter acts only when the new value differs from the stored
' one: it raises PropertyChanging, assigns the field, then raises PropertyChanged with the
' property's name.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.tblValidMessageObjectSubType")> _
Partial Public Class tblValidMessageObjectSubType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' One instance is shared by every object of this class and reused for each PropertyChanging
	''' notification, because that notification never carries a property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lMessageObjectSubTypeID As Integer
	
	Private _szMessageObjectSubTypeName As String
	
	Private _lMessageObjectTypeID As Integer
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As Nullable(Of DateTime)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Nullable(Of DateTime)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Nullable(Of DateTime)
	
	Private _iConcurrencyID As Nullable(Of Short)
	
	Private _lCompanyTypeID As Nullable(Of Integer)
	
	''' <summary>
	''' Every field keeps its type default: 0 for the Integer and Short columns, and Nothing for the
	''' strings and the nullable values.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsPrimaryKey makes this column the row's identity for the DataContext. A new object holds 0
	''' here, so assigning 0 raises no events.
	''' </summary>
	<Column(Storage:="_lMessageObjectSubTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lMessageObjectSubTypeID() As Integer
		Get
			Return Me._lMessageObjectSubTypeID
		End Get
		Set
			' Example: with 7 stored, assigning 7 gives (7 = 7) = False and nothing is raised.
			' Assigning 9 raises PropertyChanging, stores 9, then raises PropertyChanged.
			If ((Me._lMessageObjectSubTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lMessageObjectSubTypeID = value
				Me.SendPropertyChanged("lMessageObjectSubTypeID")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' The setter checks neither length nor Nothing. The VarChar(50) NOT NULL limits apply only
	''' when the row reaches the database.
	''' </summary>
	<Column(Storage:="_szMessageObjectSubTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szMessageObjectSubTypeName() As String
		Get
			Return Me._szMessageObjectSubTypeName
		End Get
		Set
			' Shared String.Equals compares ordinally and case-sensitively and accepts Nothing on
			' either side. So "ab" to "AB" counts as a change, while Nothing to Nothing does not.
			If (String.Equals(Me._szMessageObjectSubTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szMessageObjectSubTypeName = value
				Me.SendPropertyChanged("szMessageObjectSubTypeName")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_lMessageObjectTypeID", DbType:="Int NOT NULL")>  _
	Public Property lMessageObjectTypeID() As Integer
		Get
			Return Me._lMessageObjectTypeID
		End Get
		Set
			If ((Me._lMessageObjectTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lMessageObjectTypeID = value
				Me.SendPropertyChanged("lMessageObjectTypeID")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Nullable(Of DateTime)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so Nothing to Nothing raises
			' nothing, while Nothing to any date raises both events.
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As Nullable(Of DateTime)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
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
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As Nullable(Of DateTime)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_lCompanyTypeID", DbType:="Int")>  _
	Public Property lCompanyTypeID() As Nullable(Of Integer)
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If (Me._lCompanyTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCompanyTypeID = value
				Me.SendPropertyChanged("lCompanyTypeID")
			End If
			
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Handlers are called only when at least one is attached. Setters call this before
		' assigning, so listeners can still read the old value.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, tblValidMessageObjectSubType.emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' A new argument object is built on each call because every PropertyChanged notification names
	''' its own property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
End Class
