' Maps dbo.tblValidUserCertificateType for LINQ to SQL through two entity classes on the same
' table: tblValidUserCertificateType_All with all ten columns and tblValidUserCertificateType_List
' with the key, type name, description and sequence. Each setter compares the stored and incoming
' values and, only when they differ, raises PropertyChanging, stores the value, then raises
' PropertyChanged with the property name, the order the change tracker needs to keep the original
' value. Column attributes name the backing fields, so loaded rows go straight into them without
' passing through the setters.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Full row of the table, including nullable sync and audit columns and a nullable concurrency
''' column.
''' </summary>
<Table(Name:="dbo.tblValidUserCertificateType")>  _
Public Class tblValidUserCertificateType_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _lUserCertificateTypeID As Integer
	
	Private _szUserCertificationType As String
	
	Private _szDescription As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' One shared empty-name args object serves every PropertyChanging raise, so listeners learn
	''' that a change is coming but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Storage lets loads write the field directly, and IsPrimaryKey makes this the row identity
	''' used for tracking and updates.
	''' </summary>
	<Column(Storage:="_lUserCertificateTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUserCertificateTypeID() As Integer
		Get
			Return Me._lUserCertificateTypeID
		End Get
		Set
			If ((Me._lUserCertificateTypeID = value)  _
						= false) Then
				' Raised before the assignment so a tracking context can snapshot the row while it
				' still holds the old value.
				Me.SendPropertyChanging
				Me._lUserCertificateTypeID = value
				Me.SendPropertyChanged("lUserCertificateTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull false and the 100-character limit are not enforced by the setter; any string,
	''' including Nothing, is accepted until the database checks it on submit.
	''' </summary>
	<Column(Storage:="_szUserCertificationType", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property szUserCertificationType() As String
		Get
			Return Me._szUserCertificationType
		End Get
		Set
			' Ordinal comparison that accepts Nothing: "A" to "a" raises both events, and Nothing
			' to Nothing raises none.
			If (String.Equals(Me._szUserCertificationType, value) = false) Then
				Me.SendPropertyChanging
				Me._szUserCertificationType = value
				Me.SendPropertyChanged("szUserCertificationType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column allows NULL, so Nothing is a valid stored description.
	''' </summary>
	<Column(Storage:="_szDescription", DbType:="VarChar(512)")>  _
	Public Property szDescription() As String
		Get
			Return Me._szDescription
		End Get
		Set
			If (String.Equals(Me._szDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szDescription = value
				Me.SendPropertyChanged("szDescription")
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
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals: Nothing to Nothing is no change, while Nothing to any date raises
			' both events.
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
	
	''' <summary>
	''' Nullable smallint: Nothing stands for a NULL column. As a plain column with no version
	''' setting, it is not updated automatically.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			' Nothing to 0 counts as a change here, because a missing value is not equal to zero.
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Fires only when a handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Four-column view of the same table for list display. Reads through it skip the sync and audit
''' fields, and submitted edits touch only these columns.
''' </summary>
<Table(Name:="dbo.tblValidUserCertificateType")>  _
Public Class tblValidUserCertificateType_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private _lUserCertificateTypeID As Integer
	
	Private _szUserCertificationType As String
	
	Private _szDescription As String
	
	Private _iSequence As Short
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_lUserCertificateTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUserCertificateTypeID() As Integer
		Get
			Return Me._lUserCertificateTypeID
		End Get
		Set
			If ((Me._lUserCertificateTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserCertificateTypeID = value
				Me.SendPropertyChanged("lUserCertificateTypeID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szUserCertificationType", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property szUserCertificationType() As String
		Get
			Return Me._szUserCertificationType
		End Get
		Set
			If (String.Equals(Me._szUserCertificationType, value) = false) Then
				Me.SendPropertyChanging
				Me._szUserCertificationType = value
				Me.SendPropertyChanged("szUserCertificationType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_szDescription", DbType:="VarChar(512)")>  _
	Public Property szDescription() As String
		Get
			Return Me._szDescription
		End Get
		Set
			If (String.Equals(Me._szDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szDescription = value
				Me.SendPropertyChanged("szDescription")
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
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
