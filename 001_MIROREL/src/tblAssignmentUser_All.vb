' Maps each row of dbo.tblAssignmentUsers to a change-tracked LINQ to SQL entity keyed by
' sAssignmentUsersID. Every property setter compares the new value with its backing field. Only
' when they differ does it raise PropertyChanging before the store and PropertyChanged with the
' property name after it. A tracking DataContext listens to PropertyChanging to snapshot original
' values, and this order lets it see which rows need an UPDATE when changes are submitted. Rows
' read from the database are filled through the Storage fields directly, so loading raises no
' events.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

<Table(Name:="dbo.tblAssignmentUsers")> _
Public Partial Class tblAssignmentUser_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is passed on every PropertyChanging raise.
	''' This avoids an allocation per set, but listeners cannot tell which property is about to
	''' change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssignmentUsersID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _lUsersID As Integer
	
	Private _bytPrimary As System.Nullable(Of Byte)
	
	Private _dtShareUntilDate As System.Nullable(Of Date)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytGatewayCalled As System.Nullable(Of Byte)
	
	Private _bytPermShare As System.Nullable(Of Byte)
	
	Private _lGatewayType As System.Nullable(Of Integer)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsPrimaryKey makes this the identity the DataContext uses to cache and match rows. Char(36)
	''' is fixed width, so a shorter value comes back from SQL Server padded with trailing spaces.
	''' </summary>
	<Column(Storage:="_sAssignmentUsersID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentUsersID() As String
		Get
			Return Me._sAssignmentUsersID
		End Get
		Set
			' The shared String.Equals overload is used, so a Nothing field or value compares
			' without throwing. Nothing against an empty string counts as a change.
			If (String.Equals(Me._sAssignmentUsersID, value) = false) Then
				' PropertyChanging is raised before the field is overwritten so a tracking
				' DataContext can copy the original values first. Swapping these two steps would
				' let it record the new value as the original.
				Me.SendPropertyChanging
				Me._sAssignmentUsersID = value
				Me.SendPropertyChanged("sAssignmentUsersID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Integer columns compare by value. For example, setting lOCID to its current 7 raises
			' no events and marks nothing changed.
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
			' Nullable(Of Integer).Equals treats two empty values as equal and an empty value as
			' different from any number. So going from Nothing to 0 counts as a change and raises
			' both events.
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
	
	<Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytPrimary", DbType:="TinyInt")>  _
	Public Property bytPrimary() As System.Nullable(Of Byte)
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
	''' Nothing is stored as NULL. A non-empty Date must fit SQL Server's DateTime range, so
	''' Date.MinValue (year 1) is rejected when changes are submitted.
	''' </summary>
	<Column(Storage:="_dtShareUntilDate", DbType:="DateTime")>  _
	Public Property dtShareUntilDate() As System.Nullable(Of Date)
		Get
			Return Me._dtShareUntilDate
		End Get
		Set
			If (Me._dtShareUntilDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtShareUntilDate = value
				Me.SendPropertyChanged("dtShareUntilDate")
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
	''' No IsVersion or UpdateCheck setting is given, so LINQ to SQL treats this as an ordinary
	''' column. By default it is included with the other columns in the optimistic concurrency check
	''' of an UPDATE.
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
	
	<Column(Storage:="_bytGatewayCalled", DbType:="TinyInt")>  _
	Public Property bytGatewayCalled() As System.Nullable(Of Byte)
		Get
			Return Me._bytGatewayCalled
		End Get
		Set
			If (Me._bytGatewayCalled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytGatewayCalled = value
				Me.SendPropertyChanged("bytGatewayCalled")
			End If
		End Set
	End Property
	
	<Column(Storage:="_bytPermShare", DbType:="TinyInt")>  _
	Public Property bytPermShare() As System.Nullable(Of Byte)
		Get
			Return Me._bytPermShare
		End Get
		Set
			If (Me._bytPermShare.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytPermShare = value
				Me.SendPropertyChanged("bytPermShare")
			End If
		End Set
	End Property
	
	<Column(Storage:="_lGatewayType", DbType:="Int")>  _
	Public Property lGatewayType() As System.Nullable(Of Integer)
		Get
			Return Me._lGatewayType
		End Get
		Set
			If (Me._lGatewayType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lGatewayType = value
				Me.SendPropertyChanged("lGatewayType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Overridable, so a derived type can add work around the raise. The check skips raising when
	''' no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike the changing notification, each call creates a new args object, so handlers receive
	''' the exact name of the property that was set.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
End Class
