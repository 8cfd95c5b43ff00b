Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Partial Public Class AssetPersonalProperty_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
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
	
	Public ReadOnly Property tblAssetPersonalProperty_Counts() As System.Data.Linq.Table(Of tblAssetPersonalProperty_Count)
		Get
			Return Me.GetTable(Of tblAssetPersonalProperty_Count)
		End Get
	End Property
	
	Public ReadOnly Property tblAssetPersonalProperty_All1s() As System.Data.Linq.Table(Of tblAssetPersonalProperty_All1)
		Get
			Return Me.GetTable(Of tblAssetPersonalProperty_All1)
		End Get
	End Property
End Class

#Region "tblAssetPersonalProperty_Count"
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetPersonalProperty")>  _
Partial Public Class tblAssetPersonalProperty_Count
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetPersonalPropertyID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sAssetID As String
	
	Private _dtPPFormComplete As System.Nullable(Of Date)
	
	Private _lPPStatusID As Integer
	
	Private _dtPPStatusDate As System.Nullable(Of Date)
	
  #Region "Extensibility Method Definitions"
  Partial Private Sub OnCreated()
  End Sub
  #End Region
	
	Public Sub New()
		MyBase.New
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetPersonalPropertyID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPPFormComplete", DbType:="DateTime")>  _
	Public Property dtPPFormComplete() As System.Nullable(Of Date)
		Get
			Return Me._dtPPFormComplete
		End Get
		Set
			If (Me._dtPPFormComplete.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtPPFormComplete = value
				Me.SendPropertyChanged("dtPPFormComplete")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPPStatusID", DbType:="Int NOT NULL")>  _
	Public Property lPPStatusID() As Integer
		Get
			Return Me._lPPStatusID
		End Get
		Set
			If ((Me._lPPStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPPStatusID = value
				Me.SendPropertyChanged("lPPStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPPStatusDate", DbType:="DateTime")>  _
	Public Property dtPPStatusDate() As System.Nullable(Of Date)
		Get
			Return Me._dtPPStatusDate
		End Get
		Set
			If (Me._dtPPStatusDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtPPStatusDate = value
				Me.SendPropertyChanged("dtPPStatusDate")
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
