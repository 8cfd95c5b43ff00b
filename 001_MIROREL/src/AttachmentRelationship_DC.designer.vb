Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.tblAttachment")>  _
Public Class tblAttachment_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	#Region "Private Fields"
    
    Private _sAttachmentID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _szAttachmentName As String
	
	Private _lAttachmentTypeID As Integer
	
	Private _szAttachmentParagraph As String
	
	Private _dtAttachmentDate As Date
	
	Private _dtFaxReceived As System.Nullable(Of Date)
	
	Private _iPageCount As System.Nullable(Of Short)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _imgAttachmentObject As System.Data.Linq.Binary
	
	Private _lGatewayType As System.Nullable(Of Integer)
	
	Private _bytGatewayCalled As System.Nullable(Of Byte)
	#End Region
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()		
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAttachmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAttachmentID() As String
		Get
            Return Me._sAttachmentID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sAttachmentID, value) = false) Then
				Me.SendPropertyChanging
                Me._sAttachmentID = value
                Me.SendPropertyChanged("sAttachmentID")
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
            Return Me._sAssignmentID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAttachmentName", DbType:="VarChar(100)")>  _
	Public Property szAttachmentName() As String
		Get
			Return Me._szAttachmentName
		End Get
		Set
			If (String.Equals(Me._szAttachmentName, value) = false) Then
				Me.SendPropertyChanging
				Me._szAttachmentName = value
				Me.SendPropertyChanged("szAttachmentName")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAttachmentTypeID", DbType:="Int NOT NULL")>  _
	Public Property lAttachmentTypeID() As Integer
		Get
			Return Me._lAttachmentTypeID
		End Get
		Set
			If ((Me._lAttachmentTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAttachmentTypeID = value
				Me.SendPropertyChanged("lAttachmentTypeID")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAttachmentParagraph", DbType:="VarChar(4096)")>  _
	Public Property szAttachmentParagraph() As String
		Get
			Return Me._szAttachmentParagraph
		End Get
		Set
			If (String.Equals(Me._szAttachmentParagraph, value) = false) Then
				Me.SendPropertyChanging
				Me._szAttachmentParagraph = value
				Me.SendPropertyChanged("szAttachmentParagraph")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAttachmentDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtAttachmentDate() As Date
		Get
			Return Me._dtAttachmentDate
		End Get
		Set
			If ((Me._dtAttachmentDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtAttachmentDate = value
				Me.SendPropertyChanged("dtAttachmentDate")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtFaxReceived", DbType:="DateTime")>  _
	Public Property dtFaxReceived() As System.Nullable(Of Date)
		Get
			Return Me._dtFaxReceived
		End Get
		Set
			If (Me._dtFaxReceived.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtFaxReceived = value
				Me.SendPropertyChanged("dtFaxReceived")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iPageCount", DbType:="SmallInt")>  _
	Public Property iPageCount() As System.Nullable(Of Short)
		Get
			Return Me._iPageCount
		End Get
		Set
			If (Me._iPageCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iPageCount = value
				Me.SendPropertyChanged("iPageCount")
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_imgAttachmentObject", DbType:="Image NOT NULL", CanBeNull:=false, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property imgAttachmentObject() As System.Data.Linq.Binary
		Get
			Return Me._imgAttachmentObject
		End Get
		Set
			If (Object.Equals(Me._imgAttachmentObject, value) = false) Then
				Me.SendPropertyChanging
				Me._imgAttachmentObject = value
				Me.SendPropertyChanged("imgAttachmentObject")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")>  _
	Public Property lGatewayType() As System.Nullable(Of Integer)
		Get
			Return Me._lGatewayType
		End Get
		Set
			If (Me._lGatewayType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lGatewayType = value
				Me.SendPropertyChanged("lGatewayType")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")>  _
	Public Property bytGatewayCalled() As System.Nullable(Of Byte)
		Get
			Return Me._bytGatewayCalled
		End Get
		Set
			If (Me._bytGatewayCalled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytGatewayCalled = value
				Me.SendPropertyChanged("bytGatewayCalled")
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

<Global.System.Data.Linq.Mapping.DatabaseAttribute([Name]:="BrivaNo_test")>  _
Public Class AttachmentRelationship_DCDataContext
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
  
  Public ReadOnly Property tblAttachmentRelationship_Alls() As System.Data.Linq.Table(Of tblAttachmentRelationship_All)
    Get
      Return Me.GetTable(Of tblAttachmentRelationship_All)
    End Get
  End Property
  
  Public ReadOnly Property tblAttachmentRelationship_Counts() As System.Data.Linq.Table(Of tblAttachmentRelationship_Count)
    Get
      Return Me.GetTable(Of tblAttachmentRelationship_Count)
    End Get
  End Property
  
End Class

<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.tblAttachmentRelationship")>  _
Public Class tblAttachmentRelationship_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	#Region "Private Fields"
    
    Private _sAttachmentRelationshipID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sRelationshipID As String
	
	Private _sAttachmentID As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	#End Region
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()		
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAttachmentRelationshipID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAttachmentRelationshipID() As String
		Get
            Return Me._sAttachmentRelationshipID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sAttachmentRelationshipID, value) = false) Then
				Me.SendPropertyChanging
                Me._sAttachmentRelationshipID = value
                Me.SendPropertyChanged("sAttachmentRelationshipID")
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sRelationshipID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sRelationshipID() As String
		Get
            Return Me._sRelationshipID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sRelationshipID, value) = false) Then
				Me.SendPropertyChanging
                Me._sRelationshipID = value
                Me.SendPropertyChanged("sRelationshipID")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAttachmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAttachmentID() As String
		Get
            Return Me._sAttachmentID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sAttachmentID, value) = false) Then
				Me.SendPropertyChanging
                Me._sAttachmentID = value
                Me.SendPropertyChanged("sAttachmentID")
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

<Global.System.Data.Linq.Mapping.TableAttribute([Name]:="dbo.tblAttachmentRelationship")>  _
Public Class tblAttachmentRelationship_Count
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	#Region "Private Fields"
    
    Private _sAttachmentRelationshipID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sRelationshipID As String
	
	Private _sAttachmentID As String
	
    #End Region
    
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()		
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAttachmentRelationshipID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAttachmentRelationshipID() As String
		Get
            Return Me._sAttachmentRelationshipID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sAttachmentRelationshipID, value) = false) Then
				Me.SendPropertyChanging
                Me._sAttachmentRelationshipID = value
                Me.SendPropertyChanged("sAttachmentRelationshipID")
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sRelationshipID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sRelationshipID() As String
		Get
            Return Me._sRelationshipID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sRelationshipID, value) = false) Then
				Me.SendPropertyChanging
                Me._sRelationshipID = value
                Me.SendPropertyChanged("sRelationshipID")
			End If
		End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAttachmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAttachmentID() As String
		Get
            Return Me._sAttachmentID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sAttachmentID, value) = false) Then
				Me.SendPropertyChanging
                Me._sAttachmentID = value
                Me.SendPropertyChanged("sAttachmentID")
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
