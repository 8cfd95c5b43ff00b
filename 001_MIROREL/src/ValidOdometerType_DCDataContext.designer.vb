Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Partial Public Class ValidOdometerType_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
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
	
	Public ReadOnly Property tblValidOdometerType_ListBoxes() As System.Data.Linq.Table(Of tblValidOdometerType_ListBox)
		Get
			Return Me.GetTable(Of tblValidOdometerType_ListBox)()
		End Get
	End Property
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidOdometerType")>  _
Partial Public Class tblValidOdometerType_ListBox
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lOdometerTypeID As Integer
	
	Private _szOdometerTypeName As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOdometerTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lOdometerTypeID() As Integer
		Get
			Return Me._lOdometerTypeID
		End Get
		Set
			If ((Me._lOdometerTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOdometerTypeID = value
				Me.SendPropertyChanged("lOdometerTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOdometerTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szOdometerTypeName() As String
		Get
			Return Me._szOdometerTypeName
		End Get
		Set
			If (String.Equals(Me._szOdometerTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szOdometerTypeName = value
				Me.SendPropertyChanged("szOdometerTypeName")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent IsNot Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent IsNot Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
