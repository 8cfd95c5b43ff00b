' Holds one row of dbo.tblValidMessageType for LINQ to SQL, which fills the mapped private fields
' directly on load and reads them back on save. Each property setter compares the incoming value
' with the field, and only on a difference raises PropertyChanging, stores the value, and raises
' PropertyChanged. Nullable columns use Nullable types, and the two string columns accept Nothing
' at the object level whatever the table allows.
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.tblValidMessageType")> _
Partial Public Class tblValidMessageType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	''' <summary>
	''' The same argument object serves every PropertyChanging notification raised by any instance,
	''' since the notification never names a property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lMessageTypeID As Integer
	
	Private _szMessageTypeName As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As Nullable(Of DateTime)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Nullable(Of DateTime)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Nullable(Of DateTime)
	
	Private _iConcurrencyID As Nullable(Of Short)
	
	Private _lCompanyTypeID As Nullable(Of Integer)
	
	''' <summary>
	''' Fields are left at their defaults: 0 for lMessageTypeID and iSequence, and Nothing for
	''' everything else.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' This primary key is how the DataContext tells rows apart. Objects created in code have 0
	''' here until it is set.
	''' </summary>
	<Column(Storage:="_lMessageTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lMessageTypeID() As Integer
		Get
			Return Me._lMessageTypeID
		End Get
		Set
			If ((Me._lMessageTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lMessageTypeID = value
				Me.SendPropertyChanged("lMessageTypeID")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' The setter stores strings longer than 50 characters, or Nothing, without complaint. Only the
	''' database column enforces VarChar(50) NOT NULL.
	''' </summary>
	<Column(Storage:="_szMessageTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szMessageTypeName() As String
		Get
			Return Me._szMessageTypeName
		End Get
		Set
			If (String.Equals(Me._szMessageTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szMessageTypeName = value
				Me.SendPropertyChanged("szMessageTypeName")
			End If
			
		End Set
	End Property
	
	<Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			' For example, if iSequence is 2 and 2 is assigned, the equality holds and no event
			' fires. Assigning 5 fires PropertyChanging, stores 5, then fires PropertyChanged.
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
			' Two empty Nullable values compare equal and stay silent. An empty value and any date
			' compare unequal, so both notifications fire.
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
			' Nothing to 10 and 10 to Nothing both count as changes. Only identical values,
			' including both being Nothing, are skipped.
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
		' Notification is skipped when no handler is attached. Setters call this before assigning,
		' so handlers still see the old value.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, tblValidMessageType.emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike the changing notification, each call allocates its own PropertyChangedEventArgs
	''' holding the given property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
End Class
