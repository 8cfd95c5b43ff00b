Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class ACARecordDetail_DCDataContext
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
	
	Public ReadOnly Property tblACARecordDetail_Alls() As System.Data.Linq.Table(Of tblACARecordDetail_All)
		Get
			Return Me.GetTable(Of tblACARecordDetail_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblACARecordDetail")>  _
Partial Public Class tblACARecordDetail_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lACARecordDetailID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lACARecordID As Integer
	
	Private _lACADetailTypeID As System.Nullable(Of Integer)
	
	Private _szDetailValue As String
	
	Private _szDetailNote As String
	
	Private _sArchiveImageID As String
	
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
	Partial Private Sub OnlACARecordDetailIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnlACARecordDetailIDChanged()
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
	Partial Private Sub OnlACARecordIDChanging(value As Integer)
	End Sub
	Partial Private Sub OnlACARecordIDChanged()
	End Sub
	Partial Private Sub OnlACADetailTypeIDChanging(value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnlACADetailTypeIDChanged()
	End Sub
	Partial Private Sub OnszDetailValueChanging(value As String)
	End Sub
	Partial Private Sub OnszDetailValueChanged()
	End Sub
	Partial Private Sub OnszDetailNoteChanging(value As String)
	End Sub
	Partial Private Sub OnszDetailNoteChanged()
	End Sub
	Partial Private Sub OnsArchiveImageIDChanging(value As String)
	End Sub
	Partial Private Sub OnsArchiveImageIDChanged()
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACARecordDetailID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lACARecordDetailID() As Integer
		Get
			Return Me._lACARecordDetailID
		End Get
		Set
			If ((Me._lACARecordDetailID = value)  _
						= false) Then
				Me.OnlACARecordDetailIDChanging(value)
				Me.SendPropertyChanging
				Me._lACARecordDetailID = value
				Me.SendPropertyChanged("lACARecordDetailID")
				Me.OnlACARecordDetailIDChanged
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACARecordID", DbType:="Int NOT NULL")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACADetailTypeID", DbType:="Int")>  _
	Public Property lACADetailTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lACADetailTypeID
		End Get
		Set
			If (Me._lACADetailTypeID.Equals(value) = false) Then
				Me.OnlACADetailTypeIDChanging(value)
				Me.SendPropertyChanging
				Me._lACADetailTypeID = value
				Me.SendPropertyChanged("lACADetailTypeID")
				Me.OnlACADetailTypeIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDetailValue", DbType:="VarChar(50)")>  _
	Public Property szDetailValue() As String
		Get
			Return Me._szDetailValue
		End Get
		Set
			If (String.Equals(Me._szDetailValue, value) = false) Then
				Me.OnszDetailValueChanging(value)
				Me.SendPropertyChanging
				Me._szDetailValue = value
				Me.SendPropertyChanged("szDetailValue")
				Me.OnszDetailValueChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDetailNote", DbType:="VarChar(1024)")>  _
	Public Property szDetailNote() As String
		Get
			Return Me._szDetailNote
		End Get
		Set
			If (String.Equals(Me._szDetailNote, value) = false) Then
				Me.OnszDetailNoteChanging(value)
				Me.SendPropertyChanging
				Me._szDetailNote = value
				Me.SendPropertyChanged("szDetailNote")
				Me.OnszDetailNoteChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sArchiveImageID", DbType:="Char(36)")>  _
	Public Property sArchiveImageID() As String
		Get
			Return Me._sArchiveImageID
		End Get
		Set
			If (String.Equals(Me._sArchiveImageID, value) = false) Then
				Me.OnsArchiveImageIDChanging(value)
				Me.SendPropertyChanging
				Me._sArchiveImageID = value
				Me.SendPropertyChanged("sArchiveImageID")
				Me.OnsArchiveImageIDChanged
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
