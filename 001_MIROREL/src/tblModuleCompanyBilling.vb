' Maps each row of dbo.tblModuleCompanyBilling to one object through LINQ to SQL attributes, and
' raises change events around every edit. Each setter compares before it writes. On a real
' difference it raises PropertyChanging, stores the value, then raises PropertyChanged with the
' property name. Equal assignments raise nothing, so a DataContext tracking the object marks it
' modified only on actual changes.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Column attributes below tie each property to a field by its Storage string, so field renames
''' must be matched there.
''' </summary>
<Table(Name:="dbo.tblModuleCompanyBilling")>  _
Public Class tblModuleCompanyBilling
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	
	Private _lModuleCompanyBillingID As Integer
	
	Private _lModuleID As Integer
	
	''' <summary>
	''' Nullable here, unlike lModuleID, so a row may have no company and reads back as Nothing.
	''' </summary>
	Private _lCompanyID As System.Nullable(Of Integer)
	
	''' <summary>
	''' Held as Short to match the SmallInt column, so values outside -32768 to 32767 cannot be
	''' assigned.
	''' </summary>
	Private _lModuleBillingTypeID As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	#End Region
	
	Public Sub New ()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database assigns this key. After insert, AutoSync copies it back through the setter,
	''' replacing the initial 0.
	''' </summary>
	<Column(Storage:="_lModuleCompanyBillingID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lModuleCompanyBillingID() As Integer
		Get
			Return Me._lModuleCompanyBillingID
		End Get
		Set
			' Assigning the current value, such as 12 over 12, raises no events and leaves
			' tracking unchanged.
			If ((Me._lModuleCompanyBillingID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleCompanyBillingID = value
				Me.SendPropertyChanged("lModuleCompanyBillingID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
	Public Property lModuleID() As Integer
		Get
			Return Me._lModuleID
		End Get
		Set
			If ((Me._lModuleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleID = value
				Me.SendPropertyChanged("lModuleID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lCompanyID", DbType:="Int")>  _
	Public Property lCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyID
		End Get
		Set
			' Equals on the nullable value treats Nothing and Nothing as equal, but Nothing and 0
			' as different.
			If (Me._lCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lModuleBillingTypeID", DbType:="SmallInt NOT NULL")>  _
	Public Property lModuleBillingTypeID() As Short
		Get
			Return Me._lModuleBillingTypeID
		End Get
		Set
			' A plain value comparison on Short works because the type cannot hold Nothing.
			If ((Me._lModuleBillingTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleBillingTypeID = value
				Me.SendPropertyChanged("lModuleBillingTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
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
			' The shared String.Equals handles Nothing on either side without throwing, and
			' compares case-sensitively.
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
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
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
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
	Public Property iConcurrencyID() As System.Nullable(Of Short)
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Runs before the field changes so a tracker can record the old value. It passes the one
	''' shared argument object.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the write, so handlers reading the property see the new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Shared across all instances, and its empty name means the changing event never identifies
	''' the property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
End Class
