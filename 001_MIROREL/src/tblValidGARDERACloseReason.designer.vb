Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' All fields needed for [tblValidGARDERACloseReason]
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidGARDERACloseReason")>  _
Public Partial Class tblValidGARDERACloseReason_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCloseReasonID As Integer
	
	Private _szCloseReasonName As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
  #Region "Extensibility Method Definitions"
  Partial Private Sub OnLoaded()
  End Sub
  Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
  End Sub
  Partial Private Sub OnCreated()
  End Sub
  Partial Private Sub OnlCloseReasonIDChanging(value As Integer)
  End Sub
  Partial Private Sub OnlCloseReasonIDChanged()
  End Sub
  Partial Private Sub OnszCloseReasonNameChanging(value As String)
  End Sub
  Partial Private Sub OnszCloseReasonNameChanged()
  End Sub
  Partial Private Sub OniSequenceChanging(value As Short)
  End Sub
  Partial Private Sub OniSequenceChanged()
  End Sub
  Partial Private Sub OndtLastSyncDateChanging(value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtLastSyncDateChanged()
  End Sub
  Partial Private Sub OnszInsertIDChanging(value As String)
  End Sub
  Partial Private Sub OnszInsertIDChanged()
  End Sub
  Partial Private Sub OndtInsertDateChanging(value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtInsertDateChanged()
  End Sub
  Partial Private Sub OnszLastUpdateIDChanging(value As String)
  End Sub
  Partial Private Sub OnszLastUpdateIDChanged()
  End Sub
  Partial Private Sub OndtLastUpdateDateChanging(value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtLastUpdateDateChanged()
  End Sub
  Partial Private Sub OniConcurrencyIDChanging(value As System.Nullable(Of Short))
  End Sub
  Partial Private Sub OniConcurrencyIDChanged()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCloseReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lCloseReasonID() As Integer
		Get
			Return Me._lCloseReasonID
		End Get
		Set
			If ((Me._lCloseReasonID = value)  _
						= false) Then
				Me.OnlCloseReasonIDChanging(value)
				Me.SendPropertyChanging
				Me._lCloseReasonID = value
				Me.SendPropertyChanged("lCloseReasonID")
				Me.OnlCloseReasonIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCloseReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property szCloseReasonName() As String
		Get
			Return Me._szCloseReasonName
		End Get
		Set
			If (String.Equals(Me._szCloseReasonName, value) = false) Then
				Me.OnszCloseReasonNameChanging(value)
				Me.SendPropertyChanging
				Me._szCloseReasonName = value
				Me.SendPropertyChanged("szCloseReasonName")
				Me.OnszCloseReasonNameChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.OniSequenceChanging(value)
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
				Me.OniSequenceChanged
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
				Me.OndtLastSyncDateChanging(value)
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
				Me.OndtLastSyncDateChanged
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
				Me.OnszInsertIDChanging(value)
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
				Me.OnszInsertIDChanged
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
				Me.OndtInsertDateChanging(value)
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
				Me.OndtInsertDateChanged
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
				Me.OnszLastUpdateIDChanging(value)
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
				Me.OnszLastUpdateIDChanged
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
				Me.OndtLastUpdateDateChanging(value)
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
				Me.OndtLastUpdateDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.OniConcurrencyIDChanging(value)
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
				Me.OniConcurrencyIDChanged
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' All fields needed for [tblValidGARDERACloseReason] minus blobs, large text fields for any selects that use a concat to get many records
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidGARDERACloseReason")>  _
Partial Public Class tblValidGARDERACloseReason_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCloseReasonID As Integer
	
	Private _szCloseReasonName As String
	
	Private _iSequence As Short
	
  #Region "Extensibility Method Definitions"
  Partial Private Sub OnLoaded()
  End Sub
  Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
  End Sub
  Partial Private Sub OnCreated()
  End Sub
  Partial Private Sub OnlCloseReasonIDChanging(value As Integer)
  End Sub
  Partial Private Sub OnlCloseReasonIDChanged()
  End Sub
  Partial Private Sub OnszCloseReasonNameChanging(value As String)
  End Sub
  Partial Private Sub OnszCloseReasonNameChanged()
  End Sub
  Partial Private Sub OniSequenceChanging(value As Short)
  End Sub
  Partial Private Sub OniSequenceChanged()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCloseReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lCloseReasonID() As Integer
		Get
			Return Me._lCloseReasonID
		End Get
		Set
			If ((Me._lCloseReasonID = value)  _
						= false) Then
				Me.OnlCloseReasonIDChanging(value)
				Me.SendPropertyChanging
				Me._lCloseReasonID = value
				Me.SendPropertyChanged("lCloseReasonID")
				Me.OnlCloseReasonIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCloseReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property szCloseReasonName() As String
		Get
			Return Me._szCloseReasonName
		End Get
		Set
			If (String.Equals(Me._szCloseReasonName, value) = false) Then
				Me.OnszCloseReasonNameChanging(value)
				Me.SendPropertyChanging
				Me._szCloseReasonName = value
				Me.SendPropertyChanged("szCloseReasonName")
				Me.OnszCloseReasonNameChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.OniSequenceChanging(value)
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
				Me.OniSequenceChanged
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
