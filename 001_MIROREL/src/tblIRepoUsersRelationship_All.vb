' Maps dbo.tblIRepoUsersRelationship to a LINQ to SQL entity. Each row ties identifiers on one
' side, a company location and a user, to a company, a client company, a client location and a
' user on the other, plus a disabled flag and audit fields. Setters notify a DataContext before
' and after each real change, which lets it track edits. The key is generated by the database and
' read back after insert.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblIRepoUsersRelationship")>  _
Public Class tblIRepoUsersRelationship_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' The single shared instance carries an empty property name, so handlers of PropertyChanging
	''' cannot tell which column is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lIRepoUserRelationshipID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lIRepoCompanyLocationID As Integer
	
	Private _lIRepoUsersID As Integer
	
	Private _lBrivaNoCompanyID As Integer
	
	Private _lBrivaNoClientCompanyID As Integer
	
	Private _lBrivaNoClientLocationID As Integer
	
	Private _lIBrivanoUsersID As Integer
	
	Private _bytRelationshipDisabled As Byte
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsDbGenerated keeps this key out of the INSERT statement, and AutoSync.OnInsert reads the
	''' identity value back into the field after SubmitChanges. A value assigned before the insert
	''' is never sent.
	''' </summary>
	<Column(Storage:="_lIRepoUserRelationshipID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lIRepoUserRelationshipID() As Integer
		Get
			Return Me._lIRepoUserRelationshipID
		End Get
		Set
			' Equal values raise no events, so repeated assignments of the same number add no
			' tracked change.
			If ((Me._lIRepoUserRelationshipID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lIRepoUserRelationshipID = value
				Me.SendPropertyChanged("lIRepoUserRelationshipID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nothing compared with Nothing counts as equal here, but Nothing compared with 0 does
			' not, so clearing a value of 0 records a change.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	
	<Column(Storage:="_lIRepoCompanyLocationID", DbType:="Int NOT NULL")>  _
	Public Property lIRepoCompanyLocationID() As Integer
		Get
			Return Me._lIRepoCompanyLocationID
		End Get
		Set
			If ((Me._lIRepoCompanyLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lIRepoCompanyLocationID = value
				Me.SendPropertyChanged("lIRepoCompanyLocationID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lIRepoUsersID", DbType:="Int NOT NULL")>  _
	Public Property lIRepoUsersID() As Integer
		Get
			Return Me._lIRepoUsersID
		End Get
		Set
			If ((Me._lIRepoUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lIRepoUsersID = value
				Me.SendPropertyChanged("lIRepoUsersID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lBrivaNoCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lBrivaNoCompanyID() As Integer
		Get
			Return Me._lBrivaNoCompanyID
		End Get
		Set
			If ((Me._lBrivaNoCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lBrivaNoCompanyID = value
				Me.SendPropertyChanged("lBrivaNoCompanyID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lBrivaNoClientCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lBrivaNoClientCompanyID() As Integer
		Get
			Return Me._lBrivaNoClientCompanyID
		End Get
		Set
			If ((Me._lBrivaNoClientCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lBrivaNoClientCompanyID = value
				Me.SendPropertyChanged("lBrivaNoClientCompanyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Every Int NOT NULL property defaults to 0 on a new object, so an unset foreign identifier is
	''' inserted as 0 rather than failing as NULL.
	''' </summary>
	<Column(Storage:="_lBrivaNoClientLocationID", DbType:="Int NOT NULL")>  _
	Public Property lBrivaNoClientLocationID() As Integer
		Get
			Return Me._lBrivaNoClientLocationID
		End Get
		Set
			If ((Me._lBrivaNoClientLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lBrivaNoClientLocationID = value
				Me.SendPropertyChanged("lBrivaNoClientLocationID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lIBrivanoUsersID", DbType:="Int NOT NULL")>  _
	Public Property lIBrivanoUsersID() As Integer
		Get
			Return Me._lIBrivanoUsersID
		End Get
		Set
			If ((Me._lIBrivanoUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lIBrivanoUsersID = value
				Me.SendPropertyChanged("lIBrivanoUsersID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Byte type limits values to 0 through 255, matching TinyInt. A new object starts at 0
	''' because the field is never initialised.
	''' </summary>
	<Column(Storage:="_bytRelationshipDisabled", DbType:="TinyInt NOT NULL")>  _
	Public Property bytRelationshipDisabled() As Byte
		Get
			Return Me._bytRelationshipDisabled
		End Get
		Set
			If ((Me._bytRelationshipDisabled = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytRelationshipDisabled = value
				Me.SendPropertyChanged("bytRelationshipDisabled")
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
			' The comparison is ordinal and case-sensitive and accepts Nothing, so changing only
			' letter case still counts as an edit.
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
	''' This column has no IsVersion flag, so the mapping gives it no automatic increment or
	''' concurrency role; it changes only when code assigns it.
	''' </summary>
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
	''' Overridable, so a subclass can add work before each change or suppress the notification.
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
			' Raised after the field holds the new value, so handlers that read the property see
			' the updated data.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
