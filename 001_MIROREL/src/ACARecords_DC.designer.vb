Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class ACARecords_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
  #Region "Extensibility Method Definitions"
  Partial Private Sub OnCreated()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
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
	
	Public ReadOnly Property tblACARecord_Alls() As System.Data.Linq.Table(Of tblACARecord_All)
		Get
			Return Me.GetTable(Of tblACARecord_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblACARecords")>  _
Partial Public Class tblACARecord_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lACARecordID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssetID As String
	
	Private _lACATypeID As Integer
	
	Private _iSequenceOfCompletion As Byte
	
	Private _lUsersID As Integer
	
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
	Partial Private Sub OnlACARecordIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnlACARecordIDChanged()
	End Sub
	Partial Private Sub OnlOCIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnlOCIDChanged()
	End Sub
	Partial Private Sub OnlORIDChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnlORIDChanged()
	End Sub
	Partial Private Sub OnlOLIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnlOLIDChanged()
	End Sub
	Partial Private Sub OnsAssetIDChanging(value As String)
	End Sub
	Partial Private Sub OnsAssetIDChanged()
	End Sub
	Partial Private Sub OnlACATypeIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnlACATypeIDChanged()
	End Sub
	Partial Private Sub OniSequenceOfCompletionChanging(value As Byte)
	End Sub
	Partial Private Sub OniSequenceOfCompletionChanged()
	End Sub
	Partial Private Sub OnlUsersIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnlUsersIDChanged()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACARecordID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lACARecordID() As Integer
		Get
			Return Me._lACARecordID
		End Get
		Set
			If ((Me._lACARecordID = value)  _
						= false) Then
				Me.OnlACARecordIDChanging(value)
				Me.SendPropertyChanging
				Me._lACARecordID = value
				Me.SendPropertyChanged("lACARecordID")
				Me.OnlACARecordIDChanged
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
				Me.OnlOCIDChanging(value)
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
				Me.OnlOCIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			If (Me._lORID.Equals(value) = false) Then
				Me.OnlORIDChanging(value)
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
				Me.OnlORIDChanged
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
				Me.OnlOLIDChanging(value)
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
				Me.OnlOLIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetID() As String
		Get
			Return Me._sAssetID
		End Get
		Set
			If (String.Equals(Me._sAssetID, value) = false) Then
				Me.OnsAssetIDChanging(value)
				Me.SendPropertyChanging
				Me._sAssetID = value
				Me.SendPropertyChanged("sAssetID")
				Me.OnsAssetIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACATypeID", DbType:="Int NOT NULL")>  _
	Public Property lACATypeID() As Integer
		Get
			Return Me._lACATypeID
		End Get
		Set
			If ((Me._lACATypeID = value)  _
						= false) Then
				Me.OnlACATypeIDChanging(value)
				Me.SendPropertyChanging
				Me._lACATypeID = value
				Me.SendPropertyChanged("lACATypeID")
				Me.OnlACATypeIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequenceOfCompletion", DbType:="TinyInt NOT NULL")>  _
	Public Property iSequenceOfCompletion() As Byte
		Get
			Return Me._iSequenceOfCompletion
		End Get
		Set
			If ((Me._iSequenceOfCompletion = value)  _
						= false) Then
				Me.OniSequenceOfCompletionChanging(value)
				Me.SendPropertyChanging
				Me._iSequenceOfCompletion = value
				Me.SendPropertyChanged("iSequenceOfCompletion")
				Me.OniSequenceOfCompletionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set
			If ((Me._lUsersID = value)  _
						= false) Then
				Me.OnlUsersIDChanging(value)
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
				Me.OnlUsersIDChanged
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
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
