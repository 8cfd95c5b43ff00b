' Maps rows of dbo.tblCCLenderInvoiceRestrictedStatus to tblCCLenderInvoiceRestrictedStatus_All
' objects for LINQ to SQL. Each row holds required client, client location, vendor company, vendor
' location and assignment status IDs, optional client and vendor region IDs, and audit columns.
' Every setter follows one order: compare with the field, then, only on a real change, raise
' PropertyChanging, write, and raise PropertyChanged. That order lets a DataContext capture
' original values before the first edit and mark the row for update.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCCLenderInvoiceRestrictedStatus")>  _
Public Class tblCCLenderInvoiceRestrictedStatus_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' One shared args instance with an empty name is raised for every change in every row, so
	''' PropertyChanging handlers cannot tell which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

	Private _lCCLenderInvoiceRestrictedStatusID As Integer

	Private _lClientID As Integer

	Private _lClientRegionID As System.Nullable(Of Integer)

	Private _lClientLocationID As Integer

	Private _lVendorCompanyID As Integer

	Private _lVendorRegionID As System.Nullable(Of Integer)

	Private _lVendorLocationID As Integer

	Private _lAssignmentStatusID As Integer

	Private _dtInsertDate As System.Nullable(Of Date)

	Private _szInsertID As String

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	''' <summary>
	''' Unlike szInsertID, this field is a Binary, matching the VarBinary(50) column, so text cannot
	''' be assigned to it without first converting it to bytes.
	''' </summary>
	Private _szLastUpdateID As System.Data.Linq.Binary

	Private _dtLastSyncDate As System.Nullable(Of Date)

	Private _iConcurrencyID As System.Nullable(Of Short)

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' IsDbGenerated keeps this key out of the INSERT, and AutoSync.OnInsert reads the identity
	''' back after SubmitChanges, so a new object holds 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCCLenderInvoiceRestrictedStatusID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCCLenderInvoiceRestrictedStatusID() As Integer
		Get
			Return Me._lCCLenderInvoiceRestrictedStatusID
		End Get
		Set
			If ((Me._lCCLenderInvoiceRestrictedStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCCLenderInvoiceRestrictedStatusID = value
				Me.SendPropertyChanged("lCCLenderInvoiceRestrictedStatusID")
			End If
		End Set
	End Property

	''' <summary>
	''' Columns here without an UpdateCheck setting default to Always. Their original values are
	''' compared in the UPDATE's WHERE clause, so a row changed elsewhere causes a
	''' ChangeConflictException at SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientID", DbType:="Int NOT NULL")>  _
	Public Property lClientID() As Integer
		Get
			Return Me._lClientID
		End Get
		Set
			If ((Me._lClientID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lClientID = value
				Me.SendPropertyChanged("lClientID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientRegionID", DbType:="Int")>  _
	Public Property lClientRegionID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientRegionID
		End Get
		Set
			' Nullable Equals: Nothing to Nothing raises no event, while Nothing to 7, or 7 to
			' Nothing, counts as a change.
			If (Me._lClientRegionID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lClientRegionID = value
				Me.SendPropertyChanged("lClientRegionID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
	Public Property lClientLocationID() As Integer
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If ((Me._lClientLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lClientLocationID = value
				Me.SendPropertyChanged("lClientLocationID")
			End If
		End Set
	End Property

	''' <summary>
	''' Vendor company and location IDs are NOT NULL plain Integers, so if left unset they are
	''' inserted as 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lVendorCompanyID() As Integer
		Get
			Return Me._lVendorCompanyID
		End Get
		Set
			If ((Me._lVendorCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lVendorCompanyID = value
				Me.SendPropertyChanged("lVendorCompanyID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorRegionID", DbType:="Int")>  _
	Public Property lVendorRegionID() As System.Nullable(Of Integer)
		Get
			Return Me._lVendorRegionID
		End Get
		Set
			If (Me._lVendorRegionID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lVendorRegionID = value
				Me.SendPropertyChanged("lVendorRegionID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lVendorLocationID", DbType:="Int NOT NULL")>  _
	Public Property lVendorLocationID() As Integer
		Get
			Return Me._lVendorLocationID
		End Get
		Set
			If ((Me._lVendorLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lVendorLocationID = value
				Me.SendPropertyChanged("lVendorLocationID")
			End If
		End Set
	End Property

	''' <summary>
	''' The status is stored as a bare integer ID with no mapped association, so nothing in this
	''' class checks it against another table.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentStatusID() As Integer
		Get
			Return Me._lAssignmentStatusID
		End Get
		Set
			If ((Me._lAssignmentStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentStatusID = value
				Me.SendPropertyChanged("lAssignmentStatusID")
			End If
		End Set
	End Property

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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			' String.Equals is null-safe and case-sensitive, so "abc" to "ABC" is a change and
			' Nothing to Nothing is not.
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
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

	''' <summary>
	''' UpdateCheck.Never leaves this column out of the concurrency WHERE clause, so a concurrent
	''' change to it alone never raises a conflict. It is still written when changed.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarBinary(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property szLastUpdateID() As System.Data.Linq.Binary
		Get
			Return Me._szLastUpdateID
		End Get
		Set
			' Object.Equals uses Binary's value equality, so a new Binary with the same bytes is
			' not a change, while Nothing against any Binary is.
			If (Object.Equals(Me._szLastUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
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

	''' <summary>
	''' The name aside, this column has no IsVersion or IsDbGenerated setting and changes only when
	''' a caller assigns it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Overridable so a derived class can intercept notification. Nothing is raised when no handler
	''' is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If

	End Sub

	''' <summary>
	''' A fresh args object per call carries the exact property name, which listeners use to know
	''' which value was just written.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If

	End Sub
End Class
