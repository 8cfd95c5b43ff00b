Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidHoldReason_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
  #Region "Extensibility Method Definitions"
  Partial Private Sub OnCreated()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public ReadOnly Property tblValidHoldReason_Alls() As System.Data.Linq.Table(Of tblValidHoldReason_All)
		Get
			Return Me.GetTable(Of tblValidHoldReason_All)
		End Get
	End Property
	
	Public ReadOnly Property tblValidHoldReasonVallaTors() As System.Data.Linq.Table(Of tblValidHoldReasonVallaTor)
		Get
			Return Me.GetTable(Of tblValidHoldReasonVallaTor)
		End Get
	End Property
	
	Public ReadOnly Property tblValidGARDERAHoldReason_Alls() As System.Data.Linq.Table(Of tblValidGARDERAHoldReason_All)
		Get
			Return Me.GetTable(Of tblValidGARDERAHoldReason_All)
		End Get
	End Property
	
  Public ReadOnly Property tblValidHoldReason_Lists() As System.Data.Linq.Table(Of tblValidHoldReason_List)
    Get
      Return me.GetTable(Of tblValidHoldReason_List)
    End Get
  End Property

  Public ReadOnly Property tblValidGARDERAHoldReason_Lists() As System.Data.Linq.Table(Of tblValidGARDERAHoldReason_List)
    Get
      Return Me.GetTable(Of tblValidGARDERAHoldReason_List)
    End Get
  End Property

  Public ReadOnly Property tblValidHoldReasonVallaTor_Lists() As System.Data.Linq.Table(Of tblValidHoldReasonVallaTor_List)
    Get
      Return me.GetTable(Of tblValidHoldReasonVallaTor_List)
    End Get
  End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidHoldReason")>  _
Public Class tblValidHoldReason_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lHoldReasonID As Integer
	
	Private _lHoldSubReasonID As System.Nullable(Of Integer)
	
	Private _szHoldReasonCode As String
	
	Private _szHoldReasonName As String
	
	Private _lIntegrationPartnerID As System.Nullable(Of Integer)
	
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
  Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
  End Sub
  Partial Private Sub OnCreated()
  End Sub
  Partial Private Sub OnlHoldReasonIDChanging(ByVal value As Integer)
  End Sub
  Partial Private Sub OnlHoldReasonIDChanged()
  End Sub
  Partial Private Sub OnlHoldSubReasonIDChanging(ByVal value As System.Nullable(Of Integer))
  End Sub
  Partial Private Sub OnlHoldSubReasonIDChanged()
  End Sub
  Partial Private Sub OnszHoldReasonCodeChanging(ByVal value As String)
  End Sub
  Partial Private Sub OnszHoldReasonCodeChanged()
  End Sub
  Partial Private Sub OnszHoldReasonNameChanging(ByVal value As String)
  End Sub
  Partial Private Sub OnszHoldReasonNameChanged()
  End Sub
  Partial Private Sub OnlIntegrationPartnerIDChanging(ByVal value As System.Nullable(Of Integer))
  End Sub
  Partial Private Sub OnlIntegrationPartnerIDChanged()
  End Sub
  Partial Private Sub OniSequenceChanging(ByVal value As Short)
  End Sub
  Partial Private Sub OniSequenceChanged()
  End Sub
  Partial Private Sub OndtLastSyncDateChanging(ByVal value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtLastSyncDateChanged()
  End Sub
  Partial Private Sub OnszInsertIDChanging(ByVal value As String)
  End Sub
  Partial Private Sub OnszInsertIDChanged()
  End Sub
  Partial Private Sub OndtInsertDateChanging(ByVal value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtInsertDateChanged()
  End Sub
  Partial Private Sub OnszLastUpdateIDChanging(ByVal value As String)
  End Sub
  Partial Private Sub OnszLastUpdateIDChanged()
  End Sub
  Partial Private Sub OndtLastUpdateDateChanging(ByVal value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtLastUpdateDateChanged()
  End Sub
  Partial Private Sub OniConcurrencyIDChanging(ByVal value As System.Nullable(Of Short))
  End Sub
  Partial Private Sub OniConcurrencyIDChanged()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lHoldReasonID() As Integer
		Get
			Return Me._lHoldReasonID
		End Get
		Set
			If ((Me._lHoldReasonID = value)  _
						= false) Then
				Me.OnlHoldReasonIDChanging(value)
				Me.SendPropertyChanging
				Me._lHoldReasonID = value
				Me.SendPropertyChanged("lHoldReasonID")
				Me.OnlHoldReasonIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldSubReasonID", DbType:="Int")>  _
	Public Property lHoldSubReasonID() As System.Nullable(Of Integer)
		Get
			Return Me._lHoldSubReasonID
		End Get
		Set
			If (Me._lHoldSubReasonID.Equals(value) = false) Then
				Me.OnlHoldSubReasonIDChanging(value)
				Me.SendPropertyChanging
				Me._lHoldSubReasonID = value
				Me.SendPropertyChanged("lHoldSubReasonID")
				Me.OnlHoldSubReasonIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonCode", DbType:="VarChar(50)")>  _
	Public Property szHoldReasonCode() As String
		Get
			Return Me._szHoldReasonCode
		End Get
		Set
			If (String.Equals(Me._szHoldReasonCode, value) = false) Then
				Me.OnszHoldReasonCodeChanging(value)
				Me.SendPropertyChanging
				Me._szHoldReasonCode = value
				Me.SendPropertyChanged("szHoldReasonCode")
				Me.OnszHoldReasonCodeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property szHoldReasonName() As String
		Get
			Return Me._szHoldReasonName
		End Get
		Set
			If (String.Equals(Me._szHoldReasonName, value) = false) Then
				Me.OnszHoldReasonNameChanging(value)
				Me.SendPropertyChanging
				Me._szHoldReasonName = value
				Me.SendPropertyChanged("szHoldReasonName")
				Me.OnszHoldReasonNameChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int")>  _
	Public Property lIntegrationPartnerID() As System.Nullable(Of Integer)
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set
			If (Me._lIntegrationPartnerID.Equals(value) = false) Then
				Me.OnlIntegrationPartnerIDChanging(value)
				Me.SendPropertyChanging
				Me._lIntegrationPartnerID = value
				Me.SendPropertyChanged("lIntegrationPartnerID")
				Me.OnlIntegrationPartnerIDChanged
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidHoldReasonVallaTor")>  _
Public Class tblValidHoldReasonVallaTor
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lHoldReasonID As Integer
	
	Private _szHoldReasonName As String
	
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
  Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
  End Sub
  Partial Private Sub OnCreated()
  End Sub
  Partial Private Sub OnlHoldReasonIDChanging(ByVal value As Integer)
  End Sub
  Partial Private Sub OnlHoldReasonIDChanged()
  End Sub
  Partial Private Sub OnszHoldReasonNameChanging(ByVal value As String)
  End Sub
  Partial Private Sub OnszHoldReasonNameChanged()
  End Sub
  Partial Private Sub OniSequenceChanging(ByVal value As Short)
  End Sub
  Partial Private Sub OniSequenceChanged()
  End Sub
  Partial Private Sub OndtLastSyncDateChanging(ByVal value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtLastSyncDateChanged()
  End Sub
  Partial Private Sub OnszInsertIDChanging(ByVal value As String)
  End Sub
  Partial Private Sub OnszInsertIDChanged()
  End Sub
  Partial Private Sub OndtInsertDateChanging(ByVal value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtInsertDateChanged()
  End Sub
  Partial Private Sub OnszLastUpdateIDChanging(ByVal value As String)
  End Sub
  Partial Private Sub OnszLastUpdateIDChanged()
  End Sub
  Partial Private Sub OndtLastUpdateDateChanging(ByVal value As System.Nullable(Of Date))
  End Sub
  Partial Private Sub OndtLastUpdateDateChanged()
  End Sub
  Partial Private Sub OniConcurrencyIDChanging(ByVal value As System.Nullable(Of Short))
  End Sub
  Partial Private Sub OniConcurrencyIDChanged()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lHoldReasonID() As Integer
		Get
			Return Me._lHoldReasonID
		End Get
		Set
			If ((Me._lHoldReasonID = value)  _
						= false) Then
				Me.OnlHoldReasonIDChanging(value)
				Me.SendPropertyChanging
				Me._lHoldReasonID = value
				Me.SendPropertyChanged("lHoldReasonID")
				Me.OnlHoldReasonIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property szHoldReasonName() As String
		Get
			Return Me._szHoldReasonName
		End Get
		Set
			If (String.Equals(Me._szHoldReasonName, value) = false) Then
				Me.OnszHoldReasonNameChanging(value)
				Me.SendPropertyChanging
				Me._szHoldReasonName = value
				Me.SendPropertyChanged("szHoldReasonName")
				Me.OnszHoldReasonNameChanged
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
