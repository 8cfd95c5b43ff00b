#Region "Using statements"

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



#End Region

<Global.System.Data.Linq.Mapping.DatabaseAttribute([Name]:="BrivaNo_Test")>  _
Public Class UserOptionsDetail_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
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
	
	Public ReadOnly Property tblUserOptionsDetail_Options As System.Data.Linq.Table(Of tblUserOptionsDetail_Options)
		Get
			Return Me.GetTable(Of tblUserOptionsDetail_Options)
		End Get
	End Property
	
	Public ReadOnly Property tblUserOptionsDetail_Alls As System.Data.Linq.Table(Of tblUserOptionsDetail_All)
		Get
			Return Me.GetTable(Of tblUserOptionsDetail_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUserOptionsDetail")>  _
Public Class tblUserOptionsDetail_Options
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lUserOptionsDetailID As Integer
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lUserOptionsMasterID As Integer
	
	Private _lUserOptionsTypeID As Integer
	
	Private _bytOptionEnabled As Byte
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
    Private _szValue As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsDetailID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUserOptionsDetailID() As Integer
		Get
			Return Me._lUserOptionsDetailID
		End Get
		Set
			If ((Me._lUserOptionsDetailID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserOptionsDetailID = value
				Me.SendPropertyChanged("lUserOptionsDetailID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsMasterID", DbType:="Int NOT NULL")>  _
	Public Property lUserOptionsMasterID() As Integer
		Get
			Return Me._lUserOptionsMasterID
		End Get
		Set
			If ((Me._lUserOptionsMasterID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserOptionsMasterID = value
				Me.SendPropertyChanged("lUserOptionsMasterID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUserOptionsTypeID() As Integer
		Get
			Return Me._lUserOptionsTypeID
		End Get
		Set
			If ((Me._lUserOptionsTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserOptionsTypeID = value
				Me.SendPropertyChanged("lUserOptionsTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytOptionEnabled", DbType:="TinyInt NOT NULL")>  _
	Public Property bytOptionEnabled() As Byte
		Get
			Return Me._bytOptionEnabled
		End Get
		Set
			If ((Me._bytOptionEnabled = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytOptionEnabled = value
				Me.SendPropertyChanged("bytOptionEnabled")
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szValue", DbType:="VarChar(36)")>  _
    Public Property szValue() As String
        Get
            Return Me._szValue
        End Get
        Set(value As String)
            If (String.Equals(Me._szValue, value) = False) Then
                Me.SendPropertyChanging()
                Me._szValue = value
                Me.SendPropertyChanged("szValue")
            End If
        End Set
    End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUserOptionsDetail")>  _
Public Class tblUserOptionsDetail_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lUserOptionsDetailID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lUserOptionsMasterID As Integer
	
	Private _lUserOptionsTypeID As Integer
	
	Private _bytOptionEnabled As Byte
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
    Private _szValue As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsDetailID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lUserOptionsDetailID() As Integer
		Get
			Return Me._lUserOptionsDetailID
		End Get
		Set
			If ((Me._lUserOptionsDetailID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserOptionsDetailID = value
				Me.SendPropertyChanged("lUserOptionsDetailID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsMasterID", DbType:="Int NOT NULL")>  _
	Public Property lUserOptionsMasterID() As Integer
		Get
			Return Me._lUserOptionsMasterID
		End Get
		Set
			If ((Me._lUserOptionsMasterID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserOptionsMasterID = value
				Me.SendPropertyChanged("lUserOptionsMasterID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUserOptionsTypeID() As Integer
		Get
			Return Me._lUserOptionsTypeID
		End Get
		Set
			If ((Me._lUserOptionsTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserOptionsTypeID = value
				Me.SendPropertyChanged("lUserOptionsTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytOptionEnabled", DbType:="TinyInt NOT NULL")>  _
	Public Property bytOptionEnabled() As Byte
		Get
			Return Me._bytOptionEnabled
		End Get
		Set
			If ((Me._bytOptionEnabled = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytOptionEnabled = value
				Me.SendPropertyChanged("bytOptionEnabled")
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szValue", DbType:="VarChar(36)")>  _
    Public Property szValue() As String
        Get
            Return Me._szValue
        End Get
        Set(value As String)
            If (String.Equals(Me._szValue, value) = False) Then
                Me.SendPropertyChanging()
                Me._szValue = value
                Me.SendPropertyChanged("szValue")
            End If
        End Set
    End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
