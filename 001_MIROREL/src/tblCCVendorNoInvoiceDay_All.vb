' Maps each row of the dbo.tblCCVendorNoInvoiceDays table to an object that LINQ to SQL can load,
' track and save. Each property's attributes give its column type and nullability, and its private
' field is the Storage that LINQ to SQL fills directly when reading rows. Each setter ignores
' assignments of an equal value; otherwise it announces the coming change, stores the value and
' then announces the change by name. Listeners attached to the two events, such as a DataContext's
' change tracker, see every change made through the properties in that fixed before-and-after
' order.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCCVendorNoInvoiceDays")> _
Public Class tblCCVendorNoInvoiceDay_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by all instances. The empty name in it means the PropertyChanging notice names no
	''' particular property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCCVendorNoInvoiceDaysID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lVendorCompanyID As Integer
	
	Private _lVendorLocationID As Integer
	
	Private _lNoInvoiceDays As System.Nullable(Of Integer)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Set by the database and marked IsDbGenerated, so LINQ to SQL leaves it out of the INSERT
	''' and, through AutoSync.OnInsert, copies the new identity back into the field afterwards.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCCVendorNoInvoiceDaysID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCCVendorNoInvoiceDaysID() As Integer
		Get
			Return Me._lCCVendorNoInvoiceDaysID
		End Get
		Set
			If (Me._lCCVendorNoInvoiceDaysID <> value) Then
				Me.SendPropertyChanging
				Me._lCCVendorNoInvoiceDaysID = value
				Me.SendPropertyChanged("lCCVendorNoInvoiceDaysID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is NOT NULL Int, so an unset value is 0 and is saved as 0; no range or existence
	''' check happens here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If (Me._lOCID <> value) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable, so Nothing is saved as SQL NULL. Nullable Equals counts Nothing against Nothing as
	''' no change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If (Me._lOLID <> value) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lVendorCompanyID() As Integer
		Get
			Return Me._lVendorCompanyID
		End Get
		Set
			If (Me._lVendorCompanyID <> value) Then
				Me.SendPropertyChanging
				Me._lVendorCompanyID = value
				Me.SendPropertyChanged("lVendorCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorLocationID", DbType:="Int NOT NULL")>  _
	Public Property lVendorLocationID() As Integer
		Get
			Return Me._lVendorLocationID
		End Get
		Set
			If (Me._lVendorLocationID <> value) Then
				Me.SendPropertyChanging
				Me._lVendorLocationID = value
				Me.SendPropertyChanged("lVendorLocationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable with no range check, so Nothing, zero and negative numbers are all stored as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lNoInvoiceDays", DbType:="Int")>  _
	Public Property lNoInvoiceDays() As System.Nullable(Of Integer)
		Get
			Return Me._lNoInvoiceDays
		End Get
		Set
			If (Me._lNoInvoiceDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lNoInvoiceDays = value
				Me.SendPropertyChanged("lNoInvoiceDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			' String.Equals treats Nothing and an empty string as different values, so switching
			' between them raises both events.
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Unlike the NOT NULL integer columns, this date is nullable, so an unset value is saved as
	''' NULL rather than a default date.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			' No column is marked IsVersion, so this value gets no special handling from LINQ to
			' SQL; it is read, tracked and saved like any other column.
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
	''' Overridable so a derived class can react to changes. An override that does not raise the
	''' event hides the change from anyone tracking it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called only after the field is written, so handlers read the new value. The name passed must
	''' match the property name exactly for listeners that filter by name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
