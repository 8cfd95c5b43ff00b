' Maps one row of dbo.tblOutsourceBusinessRules to an object for LINQ to SQL, pairing each private
' field with a property whose Column attribute gives that field as storage along with the SQL
' type. Columns declared NOT NULL use plain Integer. The others use Nullable(Of Integer),
' Nullable(Of Date), Nullable(Of Short) or String, so Nothing can stand for a database NULL. Each
' setter compares the stored and incoming values, and only when they differ does it raise
' PropertyChanging, assign the field, then raise PropertyChanged with the property's name, so a
' change tracker can capture the old value first.
Imports System.ServiceModel
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblOutsourceBusinessRules")>  _
Public Class tblOutsourceBusinessRule_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared across all rows, which avoids an allocation per change; its empty
	''' name tells PropertyChanging handlers only that something on the object is about to change,
	''' not what.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lOutsourceBusinessRuleID As Integer
	
	Private _lOCID As Integer
	
	''' <summary>
	''' Nullable because the mapped column allows NULL; HasValue False corresponds to NULL in the
	''' row.
	''' </summary>
	Private _lORID As Global.System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lIRepoClientID As Global.System.Nullable(Of Integer)
	
	Private _lIRepoClientLocationID As Global.System.Nullable(Of Integer)
	
	Private _lMasterBusinessRuleID As Global.System.Nullable(Of Integer)
	
	Private _lChildBusinessRuleID As Global.System.Nullable(Of Integer)
	
	Private _lBusinessRuleID As Global.System.Nullable(Of Integer)
	
	Private _szValue As String
	
	Private _dtLastSyncDate As Global.System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
	
	Private _iConcurrencyID As Global.System.Nullable(Of Short)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Primary key with no IsDbGenerated setting, so LINQ to SQL sends whatever value the property
	''' holds on insert; an instance that was never assigned inserts 0.
	''' </summary>
	<Column(Storage:="_lOutsourceBusinessRuleID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lOutsourceBusinessRuleID() As Integer
		Get
			Return Me._lOutsourceBusinessRuleID
		End Get
		Set
			' Plain Integer comparison; a fresh instance holds 0, so assigning 0 before any other
			' value raises no events.
			If ((Me._lOutsourceBusinessRuleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOutsourceBusinessRuleID = value
				Me.SendPropertyChanged("lOutsourceBusinessRuleID")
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
	Public Property lORID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable.Equals treats two empty values as equal, so setting Nothing over Nothing
			' raises no events, while moving from Nothing to 5, or from 5 to Nothing, raises both
			' events.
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
	
	<Column(Storage:="_lIRepoClientID", DbType:="Int")>  _
	Public Property lIRepoClientID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lIRepoClientID
		End Get
		Set
			If (Me._lIRepoClientID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIRepoClientID = value
				Me.SendPropertyChanged("lIRepoClientID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lIRepoClientLocationID", DbType:="Int")>  _
	Public Property lIRepoClientLocationID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lIRepoClientLocationID
		End Get
		Set
			If (Me._lIRepoClientLocationID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lIRepoClientLocationID = value
				Me.SendPropertyChanged("lIRepoClientLocationID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lMasterBusinessRuleID", DbType:="Int")>  _
	Public Property lMasterBusinessRuleID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lMasterBusinessRuleID
		End Get
		Set
			If (Me._lMasterBusinessRuleID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lMasterBusinessRuleID = value
				Me.SendPropertyChanged("lMasterBusinessRuleID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lChildBusinessRuleID", DbType:="Int")>  _
	Public Property lChildBusinessRuleID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lChildBusinessRuleID
		End Get
		Set
			If (Me._lChildBusinessRuleID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lChildBusinessRuleID = value
				Me.SendPropertyChanged("lChildBusinessRuleID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lBusinessRuleID", DbType:="Int")>  _
	Public Property lBusinessRuleID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lBusinessRuleID
		End Get
		Set
			If (Me._lBusinessRuleID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lBusinessRuleID = value
				Me.SendPropertyChanged("lBusinessRuleID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check length against the column's 20-character limit, so a longer string
	''' is refused only by the database when changes are submitted.
	''' </summary>
	<Column(Storage:="_szValue", DbType:="VarChar(20)")>  _
	Public Property szValue() As String
		Get
			Return Me._szValue
		End Get
		Set
			' String.Equals is ordinal, so a change of letter case alone counts as a difference
			' and raises both events.
			If (String.Equals(Me._szValue, value) = false) Then
				Me.SendPropertyChanging
				Me._szValue = value
				Me.SendPropertyChanged("szValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' DateTime equality compares ticks, so two times that differ by less than a second
			' still count as a change and raise both events.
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
	Public Property dtInsertDate() As Global.System.Nullable(Of Date)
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
	Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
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
	''' Declared with only Storage and DbType and no version or update-check setting, so LINQ to SQL
	''' treats it as an ordinary column, and nothing shown here sets or increments it.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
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
	
	''' <summary>
	''' Skips raising when no handler is attached; Overridable, so a subclass can intercept every
	''' pending change in one place.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, tblOutsourceBusinessRule_All.emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Builds fresh arguments carrying the name the setter passed, which must match the property
	''' name for bound controls to refresh the right value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
