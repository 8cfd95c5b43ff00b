' Maps rows of dbo.tblRCBilling for LINQ to SQL, one property per mapped column, with the same
' change-notification pattern as the agreement log classes. The key lRCBillingID is an identity
' column filled by the database on insert and copied back into the entity after submission.
' Setters compare the new value with the field, raise PropertyChanging, store it, then raise
' PropertyChanged; equal values raise nothing, which keeps unchanged entities out of UPDATE
' statements. Rows loaded from the database are written straight into the private Storage fields,
' so materialization raises no events.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.SqlClient



<Table(Name:="dbo.tblRCBilling")>  _
Public Class tblRCBilling_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance reused for every PropertyChanging event; since it names no property,
	''' listeners cannot tell which column is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	Private _lRCBillingID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lCardType As Nullable(Of Short)
	
	Private _szEncName As String
	
	Private _szEncCardNumber As String
	
	Private _szEncSecurityCode As String
	
	Private _szEncExpiration As String
	
	Private _szEncZipCode As String
	
	Private _szLastFour As String
	
	Private _bytPrimary As Nullable(Of Byte)
	
	Private _dtLastSyncDate As Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Nullable(Of Date)
	
	Private _iConcurrencyID As Nullable(Of Short)
	
	Private _dtExpirationEmail As Nullable(Of Date)
	
	Private _szCustomerNumber As String
	
	Private _szPaymentMethodID As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsDbGenerated with IDENTITY means LINQ to SQL leaves this column out of the INSERT and, with
	''' AutoSync.OnInsert, reads the new value back after SubmitChanges, so a value assigned before
	''' insert is not what ends up stored. The setter still raises events if code assigns it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCBillingID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lRCBillingID() As Integer
		Get
			Return Me._lRCBillingID
		End Get
		Set
			If ((Me._lRCBillingID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRCBillingID = value
				Me.SendPropertyChanged("lRCBillingID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int: Nullable.Equals makes Nothing equal to Nothing, so clearing an already empty
	''' value raises no events, while going from 3 to Nothing raises both.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As Nullable(Of Integer)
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
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt maps to Short, so only values from -32768 to 32767 or Nothing can be held.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCardType", DbType:="SmallInt")>  _
	Public Property lCardType() As Nullable(Of Short)
		Get
			Return Me._lCardType
		End Get
		Set
			If (Me._lCardType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCardType = value
				Me.SendPropertyChanged("lCardType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like the other szEnc columns, this holds the string exactly as assigned; the property
	''' neither transforms nor checks it, so whatever form is written here is what reaches the
	''' column, limited to 256 characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncName", DbType:="VarChar(256)")>  _
	Public Property szEncName() As String
		Get
			Return Me._szEncName
		End Get
		Set
			If (String.Equals(Me._szEncName, value) = false) Then
				Me.SendPropertyChanging
				Me._szEncName = value
				Me.SendPropertyChanged("szEncName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncCardNumber", DbType:="VarChar(256)")>  _
	Public Property szEncCardNumber() As String
		Get
			Return Me._szEncCardNumber
		End Get
		Set
			If (String.Equals(Me._szEncCardNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._szEncCardNumber = value
				Me.SendPropertyChanged("szEncCardNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncSecurityCode", DbType:="VarChar(256)")>  _
	Public Property szEncSecurityCode() As String
		Get
			Return Me._szEncSecurityCode
		End Get
		Set
			If (String.Equals(Me._szEncSecurityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._szEncSecurityCode = value
				Me.SendPropertyChanged("szEncSecurityCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncExpiration", DbType:="VarChar(256)")>  _
	Public Property szEncExpiration() As String
		Get
			Return Me._szEncExpiration
		End Get
		Set
			If (String.Equals(Me._szEncExpiration, value) = false) Then
				Me.SendPropertyChanging
				Me._szEncExpiration = value
				Me.SendPropertyChanged("szEncExpiration")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncZipCode", DbType:="VarChar(256)")>  _
	Public Property szEncZipCode() As String
		Get
			Return Me._szEncZipCode
		End Get
		Set
			If (String.Equals(Me._szEncZipCode, value) = false) Then
				Me.SendPropertyChanging
				Me._szEncZipCode = value
				Me.SendPropertyChanged("szEncZipCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds at most four characters; the setter accepts a longer string, which only
	''' meets that limit when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastFour", DbType:="VarChar(4)")>  _
	Public Property szLastFour() As String
		Get
			Return Me._szLastFour
		End Get
		Set
			If (String.Equals(Me._szLastFour, value) = false) Then
				Me.SendPropertyChanging
				Me._szLastFour = value
				Me.SendPropertyChanged("szLastFour")
			End If
		End Set
	End Property
	
	''' <summary>
	''' TinyInt maps to a nullable Byte, so 0 to 255 or Nothing; the setter compares with
	''' Nullable.Equals like the other optional columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPrimary", DbType:="TinyInt")>  _
	Public Property bytPrimary() As Nullable(Of Byte)
		Get
			Return Me._bytPrimary
		End Get
		Set
			If (Me._bytPrimary.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytPrimary = value
				Me.SendPropertyChanged("bytPrimary")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable dates compare through Nullable.Equals, which compares ticks only, so two dates that
	''' differ only in DateTimeKind count as equal and raise no events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Nullable(Of Date)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As Nullable(Of Date)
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
	Public Property dtLastUpdateDate() As Nullable(Of Date)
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
	''' Mapped as an ordinary SmallInt; nothing in the class increments it, and with no IsVersion or
	''' UpdateCheck settings LINQ to SQL by default compares every mapped column's original value
	''' when updating.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtExpirationEmail", DbType:="DateTime")>  _
	Public Property dtExpirationEmail() As Nullable(Of Date)
		Get
			Return Me._dtExpirationEmail
		End Get
		Set
			If (Me._dtExpirationEmail.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtExpirationEmail = value
				Me.SendPropertyChanged("dtExpirationEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCustomerNumber", DbType:="VarChar(50)")>  _
	Public Property szCustomerNumber() As String
		Get
			Return Me._szCustomerNumber
		End Get
		Set
			If (String.Equals(Me._szCustomerNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._szCustomerNumber = value
				Me.SendPropertyChanged("szCustomerNumber")
			End If
		End Set
	End Property
	
	''' <summary>
	''' String columns use the shared String.Equals, so a change from Nothing to an empty string
	''' counts as a change and raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPaymentMethodID", DbType:="VarChar(50)")>  _
	Public Property szPaymentMethodID() As String
		Get
			Return Me._szPaymentMethodID
		End Get
		Set
			If (String.Equals(Me._szPaymentMethodID, value) = false) Then
				Me.SendPropertyChanging
				Me._szPaymentMethodID = value
				Me.SendPropertyChanged("szPaymentMethodID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable hook called by every setter before its field changes; LINQ to SQL relies on this
	''' order to record original values before they are overwritten.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the field holds the new value; the name is a literal string, so it must be kept
	''' in step with the property name by hand.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
