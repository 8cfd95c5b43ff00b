Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssetPersonalPropertyDetail_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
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
	
	Public ReadOnly Property tblAssetPersonalPropertyDetail_Alls() As System.Data.Linq.Table(Of tblAssetPersonalPropertyDetail_All)
		Get
			Return Me.GetTable(Of tblAssetPersonalPropertyDetail_All)
		End Get
	End Property
	
	Public ReadOnly Property tblAssetPersonalPropertyDetail_Lists() As System.Data.Linq.Table(Of tblAssetPersonalPropertyDetail_List)
		Get
			Return Me.GetTable(Of tblAssetPersonalPropertyDetail_List)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetPersonalPropertyDetail")>  _
Public Class tblAssetPersonalPropertyDetail_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetPersonalPropertyDetailID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssetPersonalPropertyID As String
	
	Private _szPPType As String
	
	Private _iPPQuantity As System.Nullable(Of Short)
	
	Private _szPPDescription As String
	
	Private _szPPIdentifier As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _msrepl_tran_version As System.Guid
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetPersonalPropertyDetailID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetPersonalPropertyDetailID() As String
		Get
			Return Me._sAssetPersonalPropertyDetailID
		End Get
		Set
			If (String.Equals(Me._sAssetPersonalPropertyDetailID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetPersonalPropertyDetailID = value
				Me.SendPropertyChanged("sAssetPersonalPropertyDetailID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetPersonalPropertyID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetPersonalPropertyID() As String
		Get
			Return Me._sAssetPersonalPropertyID
		End Get
		Set
			If (String.Equals(Me._sAssetPersonalPropertyID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetPersonalPropertyID = value
				Me.SendPropertyChanged("sAssetPersonalPropertyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPType", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szPPType() As String
		Get
			Return Me._szPPType
		End Get
		Set
			If (String.Equals(Me._szPPType, value) = false) Then
				Me.SendPropertyChanging
				Me._szPPType = value
				Me.SendPropertyChanged("szPPType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iPPQuantity", DbType:="SmallInt")>  _
	Public Property iPPQuantity() As System.Nullable(Of Short)
		Get
			Return Me._iPPQuantity
		End Get
		Set
			If (Me._iPPQuantity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iPPQuantity = value
				Me.SendPropertyChanged("iPPQuantity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPDescription", DbType:="VarChar(256)")>  _
	Public Property szPPDescription() As String
		Get
			Return Me._szPPDescription
		End Get
		Set
			If (String.Equals(Me._szPPDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szPPDescription = value
				Me.SendPropertyChanged("szPPDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPIdentifier", DbType:="VarChar(256)")>  _
	Public Property szPPIdentifier() As String
		Get
			Return Me._szPPIdentifier
		End Get
		Set
			If (String.Equals(Me._szPPIdentifier, value) = false) Then
				Me.SendPropertyChanging
				Me._szPPIdentifier = value
				Me.SendPropertyChanged("szPPIdentifier")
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetPersonalPropertyDetail")>  _
Public Class tblAssetPersonalPropertyDetail_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetPersonalPropertyDetailID As String
	
	Private _sAssetPersonalPropertyID As String
	
	Private _szPPType As String
	
	Private _iPPQuantity As System.Nullable(Of Short)
	
	Private _szPPDescription As String
	
	Private _szPPIdentifier As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetPersonalPropertyDetailID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetPersonalPropertyDetailID() As String
		Get
			Return Me._sAssetPersonalPropertyDetailID
		End Get
		Set
			If (String.Equals(Me._sAssetPersonalPropertyDetailID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetPersonalPropertyDetailID = value
				Me.SendPropertyChanged("sAssetPersonalPropertyDetailID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetPersonalPropertyID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetPersonalPropertyID() As String
		Get
			Return Me._sAssetPersonalPropertyID
		End Get
		Set
			If (String.Equals(Me._sAssetPersonalPropertyID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetPersonalPropertyID = value
				Me.SendPropertyChanged("sAssetPersonalPropertyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPType", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szPPType() As String
		Get
			Return Me._szPPType
		End Get
		Set
			If (String.Equals(Me._szPPType, value) = false) Then
				Me.SendPropertyChanging
				Me._szPPType = value
				Me.SendPropertyChanged("szPPType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iPPQuantity", DbType:="SmallInt")>  _
	Public Property iPPQuantity() As System.Nullable(Of Short)
		Get
			Return Me._iPPQuantity
		End Get
		Set
			If (Me._iPPQuantity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iPPQuantity = value
				Me.SendPropertyChanged("iPPQuantity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPDescription", DbType:="VarChar(256)")>  _
	Public Property szPPDescription() As String
		Get
			Return Me._szPPDescription
		End Get
		Set
			If (String.Equals(Me._szPPDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szPPDescription = value
				Me.SendPropertyChanged("szPPDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPIdentifier", DbType:="VarChar(256)")>  _
	Public Property szPPIdentifier() As String
		Get
			Return Me._szPPIdentifier
		End Get
		Set
			If (String.Equals(Me._szPPIdentifier, value) = false) Then
				Me.SendPropertyChanging
				Me._szPPIdentifier = value
				Me.SendPropertyChanged("szPPIdentifier")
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

<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssetPersonalPropertySuppliment_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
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
	
	Public ReadOnly Property tblAssetPersonalPropertySuppliment_Alls() As System.Data.Linq.Table(Of tblAssetPersonalPropertySuppliment_All)
		Get
			Return Me.GetTable(Of tblAssetPersonalPropertySuppliment_All)
		End Get
	End Property
End Class
