Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


#Region "tblAssetEquipment_All"
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetEquipment")>  _
Partial Public Class tblAssetEquipment_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetEquipmentID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssetID As String
	
	Private _szEquipmentType As String
	
	Private _iEquipmentQuantity As System.Nullable(Of Short)
	
	Private _szEquipmentDescription As String
	
	Private _szVIN As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _sVINXMLData As String
	
	Private _msrepl_tran_version As System.Guid
	
  #Region "Extensibility Method Definitions"
  Partial Private Sub OnCreated()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetEquipmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetEquipmentID() As String
		Get
			Return Me._sAssetEquipmentID
		End Get
		Set
			If (String.Equals(Me._sAssetEquipmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetEquipmentID = value
				Me.SendPropertyChanged("sAssetEquipmentID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetID() As String
		Get
			Return Me._sAssetID
		End Get
		Set
			If (String.Equals(Me._sAssetID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetID = value
				Me.SendPropertyChanged("sAssetID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEquipmentType", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szEquipmentType() As String
		Get
			Return Me._szEquipmentType
		End Get
		Set
			If (String.Equals(Me._szEquipmentType, value) = false) Then
				Me.SendPropertyChanging
				Me._szEquipmentType = value
				Me.SendPropertyChanged("szEquipmentType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iEquipmentQuantity", DbType:="SmallInt")>  _
	Public Property iEquipmentQuantity() As System.Nullable(Of Short)
		Get
			Return Me._iEquipmentQuantity
		End Get
		Set
			If (Me._iEquipmentQuantity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iEquipmentQuantity = value
				Me.SendPropertyChanged("iEquipmentQuantity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEquipmentDescription", DbType:="VarChar(50)")>  _
	Public Property szEquipmentDescription() As String
		Get
			Return Me._szEquipmentDescription
		End Get
		Set
			If (String.Equals(Me._szEquipmentDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szEquipmentDescription = value
				Me.SendPropertyChanged("szEquipmentDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")>  _
	Public Property szVIN() As String
		Get
			Return Me._szVIN
		End Get
		Set
			If (String.Equals(Me._szVIN, value) = false) Then
				Me.SendPropertyChanging
				Me._szVIN = value
				Me.SendPropertyChanged("szVIN")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sVINXMLData", DbType:="Text", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property sVINXMLData() As String
		Get
			Return Me._sVINXMLData
		End Get
		Set
			If (String.Equals(Me._sVINXMLData, value) = false) Then
				Me.SendPropertyChanging
				Me._sVINXMLData = value
				Me.SendPropertyChanged("sVINXMLData")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")>  _
	Public Property msrepl_tran_version() As System.Guid
		Get
			Return Me._msrepl_tran_version
		End Get
		Set
			If ((Me._msrepl_tran_version = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._msrepl_tran_version = value
				Me.SendPropertyChanged("msrepl_tran_version")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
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
#End Region

#Region "tblAssetEquipment_Data"
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetEquipment")>  _
Partial Public Class tblAssetEquipment_Data
	
	Private _sAssetID As String
	
	Private _sVINXMLData As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetID() As String
		Get
			Return Me._sAssetID
		End Get
		Set
			If (String.Equals(Me._sAssetID, value) = false) Then
				Me._sAssetID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sVINXMLData", DbType:="Text", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property sVINXMLData() As String
		Get
			Return Me._sVINXMLData
		End Get
		Set
			If (String.Equals(Me._sVINXMLData, value) = false) Then
				Me._sVINXMLData = value
			End If
		End Set
	End Property
End Class
#End Region
