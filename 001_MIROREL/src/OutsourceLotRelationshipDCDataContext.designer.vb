Option Strict Off
Option Explicit On

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class OutsourceLotRelationshipDCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
  Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblOutsourceLotRelationship_Alls() As Global.System.Data.Linq.Table(Of tblOutsourceLotRelationship_All)
		Get
			Return Me.GetTable(Of tblOutsourceLotRelationship_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblOutsourceLotRelationship")>  _
Public Class tblOutsourceLotRelationship_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private _sOutsourceLotRelationshipID As String
  Private _lOCID As Integer
  Private _lORID As System.Nullable(Of Integer)
	
  Private _lOLID As Integer
	
	Private _lParentCompanyID As Integer
	
	Private _lParentLocationID As Integer
	
	Private _lParentLotLocationID As Integer
	
	Private _lRelatedCompanyID As Integer
	
	Private _lRelatedLocationID As Integer
	
	Private _lRelatedLotLocationID As Integer
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
  Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

  Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

  Public Sub New()
    MyBase.New()
  End Sub

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sOutsourceLotRelationshipID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
  Public Property sOutsourceLotRelationshipID() As String
    Get
      Return Me._sOutsourceLotRelationshipID
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._sOutsourceLotRelationshipID, value) = False) Then
        Me.SendPropertyChanging()
        Me._sOutsourceLotRelationshipID = value
        Me.SendPropertyChanged("sOutsourceLotRelationshipID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
  Public Property lOCID() As Integer
    Get
      Return Me._lOCID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lOCID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lOCID = value
        Me.SendPropertyChanged("lOCID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
  Public Property lORID() As System.Nullable(Of Integer)
    Get
      Return Me._lORID
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      If (Me._lORID.Equals(value) = False) Then
        Me.SendPropertyChanging()
        Me._lORID = value
        Me.SendPropertyChanged("lORID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
  Public Property lOLID() As Integer
    Get
      Return Me._lOLID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lOLID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lOLID = value
        Me.SendPropertyChanged("lOLID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lParentCompanyID", DbType:="Int NOT NULL")>
  Public Property lParentCompanyID() As Integer
    Get
      Return Me._lParentCompanyID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lParentCompanyID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lParentCompanyID = value
        Me.SendPropertyChanged("lParentCompanyID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lParentLocationID", DbType:="Int NOT NULL")>
  Public Property lParentLocationID() As Integer
    Get
      Return Me._lParentLocationID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lParentLocationID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lParentLocationID = value
        Me.SendPropertyChanged("lParentLocationID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lParentLotLocationID", DbType:="Int NOT NULL")>
  Public Property lParentLotLocationID() As Integer
    Get
      Return Me._lParentLotLocationID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lParentLotLocationID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lParentLotLocationID = value
        Me.SendPropertyChanged("lParentLotLocationID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRelatedCompanyID", DbType:="Int NOT NULL")>
  Public Property lRelatedCompanyID() As Integer
    Get
      Return Me._lRelatedCompanyID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lRelatedCompanyID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lRelatedCompanyID = value
        Me.SendPropertyChanged("lRelatedCompanyID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRelatedLocationID", DbType:="Int NOT NULL")>
  Public Property lRelatedLocationID() As Integer
    Get
      Return Me._lRelatedLocationID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lRelatedLocationID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lRelatedLocationID = value
        Me.SendPropertyChanged("lRelatedLocationID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRelatedLotLocationID", DbType:="Int NOT NULL")>
  Public Property lRelatedLotLocationID() As Integer
    Get
      Return Me._lRelatedLotLocationID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lRelatedLotLocationID = value) _
            = False) Then
        Me.SendPropertyChanging()
        Me._lRelatedLotLocationID = value
        Me.SendPropertyChanged("lRelatedLotLocationID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
  Public Property dtLastSyncDate() As System.Nullable(Of Date)
    Get
      Return Me._dtLastSyncDate
    End Get
    Set(ByVal value As System.Nullable(Of Date))
      If (Me._dtLastSyncDate.Equals(value) = False) Then
        Me.SendPropertyChanging()
        Me._dtLastSyncDate = value
        Me.SendPropertyChanged("dtLastSyncDate")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")>
  Public Property szInsertID() As String
    Get
      Return Me._szInsertID
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._szInsertID, value) = False) Then
        Me.SendPropertyChanging()
        Me._szInsertID = value
        Me.SendPropertyChanged("szInsertID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
  Public Property dtInsertDate() As System.Nullable(Of Date)
    Get
      Return Me._dtInsertDate
    End Get
    Set(ByVal value As System.Nullable(Of Date))
      If (Me._dtInsertDate.Equals(value) = False) Then
        Me.SendPropertyChanging()
        Me._dtInsertDate = value
        Me.SendPropertyChanged("dtInsertDate")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>
  Public Property szLastUpdateID() As String
    Get
      Return Me._szLastUpdateID
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._szLastUpdateID, value) = False) Then
        Me.SendPropertyChanging()
        Me._szLastUpdateID = value
        Me.SendPropertyChanged("szLastUpdateID")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
  Public Property dtLastUpdateDate() As System.Nullable(Of Date)
    Get
      Return Me._dtLastUpdateDate
    End Get
    Set(ByVal value As System.Nullable(Of Date))
      If (Me._dtLastUpdateDate.Equals(value) = False) Then
        Me.SendPropertyChanging()
        Me._dtLastUpdateDate = value
        Me.SendPropertyChanged("dtLastUpdateDate")
      End If
    End Set
  End Property

  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
  Public Property iConcurrencyID() As System.Nullable(Of Short)
    Get
      Return Me._iConcurrencyID
    End Get
    Set(ByVal value As System.Nullable(Of Short))
      If (Me._iConcurrencyID.Equals(value) = False) Then
        Me.SendPropertyChanging()
        Me._iConcurrencyID = value
        Me.SendPropertyChanged("iConcurrencyID")
      End If
    End Set
  End Property

  Protected Overridable Sub SendPropertyChanging()
    If ((Me.PropertyChangingEvent Is Nothing) _
                = False) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If ((Me.PropertyChangedEvent Is Nothing) _
                = False) Then
      RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class
