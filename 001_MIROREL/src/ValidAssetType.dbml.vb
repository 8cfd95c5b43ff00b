' Maps two columns of dbo.tblValidAssetType, key and name, for LINQ to SQL. A data context with a
' single Table property returns these objects, and their setters raise change events around each
' real assignment so that edits are tracked for submission.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Partial Public Class ValidAssetType_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared so all instances reuse one attribute mapping.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
    Public Sub New()
        ' The parameterless overload uses the settings class's connection string; the others take
        ' the connection from the caller.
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
	
    Partial Private Sub OnCreated()
    End Sub
	
	''' <summary>
	''' Queries here read only lAssetTypeID and szAssetTypeName; other columns of the table are
	''' neither read nor written.
	''' </summary>
	Public ReadOnly Property tblValidAssetType_ListBoxes() As System.Data.Linq.Table(Of tblValidAssetType_ListBox)
		Get
			Return Me.GetTable(Of tblValidAssetType_ListBox)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAssetType")>  _
Public Class tblValidAssetType_ListBox
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAssetTypeID As Integer

    Private _szAssetTypeName As String

    Public Sub New()
        MyBase.New
    End Sub
	
	''' <summary>
	''' The key is not database-generated, so inserts need it assigned; it defaults to 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssetTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lAssetTypeID() As Integer
		Get
			Return Me._lAssetTypeID
		End Get
		Set
			If ((Me._lAssetTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssetTypeID = value
				Me.SendPropertyChanged("lAssetTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssetTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szAssetTypeName() As String
		Get
			Return Me._szAssetTypeName
		End Get
		Set
			' Ordinal comparison that accepts Nothing, so a case-only change raises events while
			' an identical string does not.
			If (String.Equals(Me._szAssetTypeName, value) = false) Then
				Me.SendPropertyChanging
				Me._szAssetTypeName = value
				Me.SendPropertyChanged("szAssetTypeName")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChanging uses the shared empty-name argument and fires before the field changes, and
	''' only when a handler is attached.
	''' </summary>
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
