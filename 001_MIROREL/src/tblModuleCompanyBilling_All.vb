' Maps the table dbo.tblModuleCompanyBilling for LINQ to SQL reads, inserts and updates, one
' object per row. Each setter compares the new value with the stored one, and only when they
' differ it raises PropertyChanging, stores the value, then raises PropertyChanged with the
' property name. A tracking DataContext listens to PropertyChanging to copy original values before
' the first edit, which is why that order matters for SubmitChanges. Queried rows are filled
' through the fields named in each Storage setting, so loading raises no events.
Imports System.Data.Linq.Mapping
Imports System.Reflection, System.Web
Imports System.ComponentModel

<Table(Name:="dbo.tblModuleCompanyBilling")> _
Partial Public Class tblModuleCompanyBilling_All
Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


Private _lModuleCompanyBillingID As Integer
Private _lModuleID As Integer
Private _lCompanyID As System.Nullable(Of Integer)
Private _lModuleBillingTypeID As Short
Private _dtLastSyncDate As System.Nullable(Of DateTime)
Private _szInsertID As String
Private _dtInsertDate As System.Nullable(Of DateTime)
Private _szLastUpdateID As String
Private _dtLastUpdateDate As System.Nullable(Of DateTime)
Private _iConcurrencyID As System.Nullable(Of Short)
Public Sub New()
End Sub
''' <summary>
''' This key is an identity column, so the database assigns it on insert (IsDbGenerated).
''' AutoSync.OnInsert makes LINQ to SQL read the new number back into the field after SubmitChanges,
''' which means a new object holds 0 until then.
''' </summary>
<Column(Storage:="_lModuleCompanyBillingID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
Public Property lModuleCompanyBillingID() As Integer
Get
	Return Me._lModuleCompanyBillingID
End Get
Set(value As Integer)
	' Assigning the number already held does nothing, so no event fires and handlers see only real
	' changes.
	If ((Me._lModuleCompanyBillingID = value)  _
				= false) Then
		Me.SendPropertyChanging
		Me._lModuleCompanyBillingID = value
		Me.SendPropertyChanged("lModuleCompanyBillingID")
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

<Column(Storage:="_lCompanyID", DbType:="Int")> _
Public Property lCompanyID() As System.Nullable(Of Integer)
Get
	Return Me._lCompanyID
End Get
Set(value As System.Nullable(Of Integer))
	' Nullable Equals counts two empty values as equal, so writing Nothing over Nothing raises no
	' events, while writing Nothing over 5 raises both.
	If (Me._lCompanyID.Equals(value) = false) Then
		Me.SendPropertyChanging
		Me._lCompanyID = value
		Me.SendPropertyChanged("lCompanyID")
	End If
End Set
End Property

<Column(Storage:="_lModuleBillingTypeID", DbType:="SmallInt NOT NULL")> _
Public Property lModuleBillingTypeID() As Short
Get
	Return Me._lModuleBillingTypeID
End Get
Set(value As Short)
	If ((Me._lModuleBillingTypeID = value)  _
				= false) Then
		Me.SendPropertyChanging
		Me._lModuleBillingTypeID = value
		Me.SendPropertyChanged("lModuleBillingTypeID")
	End If
End Set
End Property

<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
Public Property dtLastSyncDate() As System.Nullable(Of DateTime)
Get
	Return Me._dtLastSyncDate
End Get
Set(value As System.Nullable(Of DateTime))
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
Set(value As String)
	' String.Equals is ordinal and accepts Nothing on both sides, so a change of letter case alone
	' counts as a change and fires both events.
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

<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
Public Property szLastUpdateID() As String
Get
	Return Me._szLastUpdateID
End Get
Set(value As String)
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
Set(value As System.Nullable(Of DateTime))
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
Set(value As System.Nullable(Of Short))
	If (Me._iConcurrencyID.Equals(value) = false) Then
		Me.SendPropertyChanging
		Me._iConcurrencyID = value
		Me.SendPropertyChanged("iConcurrencyID")
	End If
End Set
End Property

''' <summary>
''' Each event gets a compiler-made backing field, PropertyChangingEvent and PropertyChangedEvent,
''' which stays Nothing until a handler subscribes.
''' </summary>
Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
''' <summary>
''' This method is Overridable, so a derived class can add work around the notification. When nobody
''' listens, it returns without raising anything.
''' </summary>
Protected Overridable Sub SendPropertyChanging()
If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
			= true) Then
	' Every call passes the one shared args object, whose property name is empty. Handlers
	' therefore learn that something on this row is about to change, but not which property.
	RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
End If
End Sub

Protected Overridable Sub SendPropertyChanged(propertyName As [String])
If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
			= true) Then
	' Unlike the changing event, each call builds new args carrying the real property name, for
	' example "lModuleID" from the lModuleID setter.
	RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
End If
End Sub

Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
