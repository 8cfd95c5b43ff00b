Option Strict On
Option Explicit On



<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Partial Public Class Feat_AssignmentActions_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblAssignmentActionsMaster_Alls() As System.Data.Linq.Table(Of tblAssignmentActionsMaster_All)
		Get
			Return Me.GetTable(Of tblAssignmentActionsMaster_All)
		End Get
	End Property
	
	Public ReadOnly Property tblAssignmentActionsDetail_Alls() As System.Data.Linq.Table(Of tblAssignmentActionsDetail_All)
		Get
			Return Me.GetTable(Of tblAssignmentActionsDetail_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentActionsMaster")>  _
Partial Public Class tblAssignmentActionsMaster_All
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lAssignmentActionMasterID As Integer
	
	Private _szText As String
	
	Private _szKey As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionMasterID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lAssignmentActionMasterID() As Integer
		Get
			Return Me._lAssignmentActionMasterID
		End Get
		Set
			If ((Me._lAssignmentActionMasterID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionMasterID = value
				Me.SendPropertyChanged("lAssignmentActionMasterID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szText() As String
		Get
			Return Me._szText
		End Get
		Set
			If (String.Equals(Me._szText, value) = false) Then
				Me.SendPropertyChanging
				Me._szText = value
				Me.SendPropertyChanged("szText")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szKey", DbType:="VarChar(50)")>  _
	Public Property szKey() As String
		Get
			Return Me._szKey
		End Get
		Set
			If (String.Equals(Me._szKey, value) = false) Then
				Me.SendPropertyChanging
				Me._szKey = value
				Me.SendPropertyChanged("szKey")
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
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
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
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentActionsDetail")>  _
Partial Public Class tblAssignmentActionsDetail_All
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lAssignmentActionDetailID As Integer
	
	Private _lAssignmentActionMasterID As Integer
	
	Private _szText As String
	
	Private _szKey As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionDetailID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lAssignmentActionDetailID() As Integer
		Get
			Return Me._lAssignmentActionDetailID
		End Get
		Set
			If ((Me._lAssignmentActionDetailID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionDetailID = value
				Me.SendPropertyChanged("lAssignmentActionDetailID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionMasterID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentActionMasterID() As Integer
		Get
			Return Me._lAssignmentActionMasterID
		End Get
		Set
			If ((Me._lAssignmentActionMasterID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentActionMasterID = value
				Me.SendPropertyChanged("lAssignmentActionMasterID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szText() As String
		Get
			Return Me._szText
		End Get
		Set
			If (String.Equals(Me._szText, value) = false) Then
				Me.SendPropertyChanging
				Me._szText = value
				Me.SendPropertyChanged("szText")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szKey", DbType:="VarChar(50)")>  _
	Public Property szKey() As String
		Get
			Return Me._szKey
		End Get
		Set
			If (String.Equals(Me._szKey, value) = false) Then
				Me.SendPropertyChanging
				Me._szKey = value
				Me.SendPropertyChanged("szKey")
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
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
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
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
