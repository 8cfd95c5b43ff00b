' Maps the dbo.tblModuleBilling table as a LINQ to SQL entity that supports change tracking. Each
' setter compares the incoming value with the stored one and, only when they differ, calls
' SendPropertyChanging, writes the field, then calls SendPropertyChanged with that property's
' name. A DataContext listens to PropertyChanging so it can record an entity's original values
' before the first edit and find changed columns at SubmitChanges. lModuleBillingID is an identity
' key that the database assigns and that the DataContext copies back after an insert.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' With both interfaces implemented, LINQ to SQL can wait for the first PropertyChanging event
''' instead of copying every loaded entity up front.
''' </summary>
<Table(Name:="dbo.tblModuleBilling")> _
Public Class tblModuleBilling_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name serves every instance and every setter,
	''' so no allocation happens per change; PropertyChanging listeners therefore learn that the
	''' entity is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lModuleBillingID As Integer
	
	Private _lOCID As Integer
	
    ''' <summary>
    ''' lORID is nullable, unlike the NOT NULL lOCID and lOLID, and it has no counterpart in
    ''' ViewModuleBilling_All, so code reading through that view cannot see it.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer
	
	Private _lModuleID As Integer
	
	Private _lCompanyLocationID As System.Nullable(Of Integer)
	
	Private _lPaymentType As Short
	
	Private _cPaymentAmount As Decimal
	
	Private _lPaymentStatus As System.Nullable(Of Short)
	
	Private _szNotes As String
	
	Private _dtLastSyncDate As System.Nullable(Of DateTime)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of DateTime)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of DateTime)
	
    ''' <summary>
    ''' No column here sets IsVersion, so iConcurrencyID is mapped like any other nullable SmallInt
    ''' and the class itself never increments it.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)
	
    Private _lHours As System.Nullable(Of Integer)
	
	Private _lBillingType As System.Nullable(Of Integer)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	Public Sub New()
		' Calls Object's constructor; fields keep their defaults (0, Nothing) until a row is
		' loaded or a setter runs.
		MyBase.New
		End Sub
		
    ''' <summary>
    ''' IsDbGenerated with IDENTITY means the value is left out of the INSERT; AutoSync.OnInsert
    ''' reads the generated number back into _lModuleBillingID after SubmitChanges, so a new entity
    ''' reads 0 until it has been submitted.
    ''' </summary>
    <Column(Storage:="_lModuleBillingID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property lModuleBillingID() As Integer
		Get
			Return Me._lModuleBillingID
		End Get
		Set(ByVal value As Integer)
			' Order matters: the changing event fires while the field still holds the old value,
			' letting the tracker snapshot it before the write; assigning 5 over 5 raises neither
			' event.
			If ((Me._lModuleBillingID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleBillingID = value
				Me.SendPropertyChanged("lModuleBillingID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lORID", DbType:="Int")> _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' With Nullable Equals, Nothing over Nothing raises no events, while 7 over Nothing
			' raises both.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
    End Property
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set(ByVal value As Integer)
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
		Set(ByVal value As Integer)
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
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lCompanyLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCompanyLocationID = value
				Me.SendPropertyChanged("lCompanyLocationID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lPaymentType", DbType:="SmallInt NOT NULL")> _
	Public Property lPaymentType() As Short
		Get
			Return Me._lPaymentType
		End Get
		Set(ByVal value As Short)
			If ((Me._lPaymentType = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPaymentType = value
				Me.SendPropertyChanged("lPaymentType")
			End If
		End Set
	End Property
		
	<Column(Storage:="_cPaymentAmount", DbType:="Money NOT NULL")> _
	Public Property cPaymentAmount() As Decimal
		Get
			Return Me._cPaymentAmount
		End Get
		Set(ByVal value As Decimal)
			' Decimal equality is numeric, so 10.0 over 10.00 counts as equal: no events fire and
			' the stored value keeps its old scale.
			If ((Me._cPaymentAmount = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._cPaymentAmount = value
				Me.SendPropertyChanged("cPaymentAmount")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lPaymentStatus", DbType:="SmallInt")> _
	Public Property lPaymentStatus() As System.Nullable(Of Short)
		Get
			Return Me._lPaymentStatus
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._lPaymentStatus.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPaymentStatus = value
				Me.SendPropertyChanged("lPaymentStatus")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szNotes", DbType:="VarChar(1024)")> _
	Public Property szNotes() As String
		Get
			Return Me._szNotes
		End Get
		Set(ByVal value As String)
			' String.Equals here is ordinal and case-sensitive, so changing "abc" to "ABC" raises
			' both events and marks the column changed.
			If (String.Equals(Me._szNotes, value) = false) Then
				Me.SendPropertyChanging
				Me._szNotes = value
				Me.SendPropertyChanged("szNotes")
			End If
		End Set
	End Property
		
	''' <summary>
	''' The sync, insert, update and concurrency columns are plain nullable columns; this class
	''' never assigns them itself, so they change only through their setters or when a row is
	''' loaded.
	''' </summary>
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
	Public Property dtLastSyncDate() As System.Nullable(Of DateTime)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set(ByVal value As String)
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
		Set(ByVal value As System.Nullable(Of DateTime))
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szLastUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
	Public Property dtLastUpdateDate() As System.Nullable(Of DateTime)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property
		
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
        Set(ByVal value As System.Nullable(Of Short))
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lHours", DbType:="Int")> _
    Public Property lHours() As System.Nullable(Of Integer)
		Get
			Return Me._lHours
		End Get
        Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lHours.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lHours = value
				Me.SendPropertyChanged("lHours")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lBillingType", DbType:="Int")> _
	Public Property lBillingType() As System.Nullable(Of Integer)
		Get
			Return Me._lBillingType
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lBillingType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lBillingType = value
				Me.SendPropertyChanged("lBillingType")
			End If
		End Set
	End Property
		
	''' <summary>
	''' PropertyChangingEvent is the delegate field Visual Basic creates behind the PropertyChanging
	''' event; it stays Nothing while no handler is attached, as for an entity not tracked by a
	''' DataContext. Overridable lets a derived class change how the event is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		If ((Me.PropertyChangingEvent Is  Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each call builds new args carrying the property name, so the
	''' string passed by each setter must match its property name exactly or listeners keyed on that
	''' name miss the change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
		If ((Me.PropertyChangedEvent Is  Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
