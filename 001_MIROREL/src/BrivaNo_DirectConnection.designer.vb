Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetPersonalPropertySuppliment")>  _
Public Class tblAssetPersonalPropertySuppliment_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _sAssetPersonalPropertySupplimentID As String
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _sAssetPersonalPropertyID As String
    
    Private _dtScheduledDelivery As System.Nullable(Of Date)
    
    Private _cAmountCollected As System.Nullable(Of Decimal)
    
    Private _lAmountType As System.Nullable(Of Integer)
    
    Private _szPayeeName As String
    
    Private _cPPPullFee As System.Nullable(Of Decimal)
    
    Private _cPPStorageFee As System.Nullable(Of Decimal)
    
    Private _cOtherFee As System.Nullable(Of Decimal)
    
    Private _szRedemptionUserID As String
    
    Private _dtFeeCollectionDate As System.Nullable(Of Date)
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Private _bytNoFeesCollectedAknowledgement As System.Nullable(Of Byte)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetPersonalPropertySupplimentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sAssetPersonalPropertySupplimentID() As String
        Get
            Return Me._sAssetPersonalPropertySupplimentID
        End Get
        Set
            If (String.Equals(Me._sAssetPersonalPropertySupplimentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetPersonalPropertySupplimentID = value
                Me.SendPropertyChanged("sAssetPersonalPropertySupplimentID")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetPersonalPropertyID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtScheduledDelivery", DbType:="DateTime")>  _
    Public Property dtScheduledDelivery() As System.Nullable(Of Date)
        Get
            Return Me._dtScheduledDelivery
        End Get
        Set
            If (Me._dtScheduledDelivery.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtScheduledDelivery = value
                Me.SendPropertyChanged("dtScheduledDelivery")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cAmountCollected", DbType:="Money")>  _
    Public Property cAmountCollected() As System.Nullable(Of Decimal)
        Get
            Return Me._cAmountCollected
        End Get
        Set
            If (Me._cAmountCollected.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cAmountCollected = value
                Me.SendPropertyChanged("cAmountCollected")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAmountType", DbType:="Int")>  _
    Public Property lAmountType() As System.Nullable(Of Integer)
        Get
            Return Me._lAmountType
        End Get
        Set
            If (Me._lAmountType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lAmountType = value
                Me.SendPropertyChanged("lAmountType")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPayeeName", DbType:="VarChar(50)")>  _
    Public Property szPayeeName() As String
        Get
            Return Me._szPayeeName
        End Get
        Set
            If (String.Equals(Me._szPayeeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szPayeeName = value
                Me.SendPropertyChanged("szPayeeName")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPPPullFee", DbType:="Money")>  _
    Public Property cPPPullFee() As System.Nullable(Of Decimal)
        Get
            Return Me._cPPPullFee
        End Get
        Set
            If (Me._cPPPullFee.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cPPPullFee = value
                Me.SendPropertyChanged("cPPPullFee")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPPStorageFee", DbType:="Money")>  _
    Public Property cPPStorageFee() As System.Nullable(Of Decimal)
        Get
            Return Me._cPPStorageFee
        End Get
        Set
            If (Me._cPPStorageFee.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cPPStorageFee = value
                Me.SendPropertyChanged("cPPStorageFee")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cOtherFee", DbType:="Money")>  _
    Public Property cOtherFee() As System.Nullable(Of Decimal)
        Get
            Return Me._cOtherFee
        End Get
        Set
            If (Me._cOtherFee.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cOtherFee = value
                Me.SendPropertyChanged("cOtherFee")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRedemptionUserID", DbType:="VarChar(50)")>  _
    Public Property szRedemptionUserID() As String
        Get
            Return Me._szRedemptionUserID
        End Get
        Set
            If (String.Equals(Me._szRedemptionUserID, value) = false) Then
                Me.SendPropertyChanging
                Me._szRedemptionUserID = value
                Me.SendPropertyChanged("szRedemptionUserID")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtFeeCollectionDate", DbType:="DateTime")>  _
    Public Property dtFeeCollectionDate() As System.Nullable(Of Date)
        Get
            Return Me._dtFeeCollectionDate
        End Get
        Set
            If (Me._dtFeeCollectionDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtFeeCollectionDate = value
                Me.SendPropertyChanged("dtFeeCollectionDate")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNoFeesCollectedAknowledgement", DbType:="TinyInt")>  _
    Public Property bytNoFeesCollectedAknowledgement() As System.Nullable(Of Byte)
        Get
            Return Me._bytNoFeesCollectedAknowledgement
        End Get
        Set
            If (Me._bytNoFeesCollectedAknowledgement.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytNoFeesCollectedAknowledgement = value
                Me.SendPropertyChanged("bytNoFeesCollectedAknowledgement")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class AssetRecovery_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString5, mappingSource)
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
    
    Public ReadOnly Property tblAssetRecovery_Alls() As System.Data.Linq.Table(Of tblAssetRecovery_All)
        Get
            Return Me.GetTable(Of tblAssetRecovery_All)
        End Get
    End Property
    
    Public ReadOnly Property tblAssetRecovery_Counts() As System.Data.Linq.Table(Of tblAssetRecovery_Count)
        Get
            Return Me.GetTable(Of tblAssetRecovery_Count)
        End Get
    End Property
    
    Public ReadOnly Property tblAssetRecoveryOption_Alls() As System.Data.Linq.Table(Of tblAssetRecoveryOption_All)
        Get
            Return Me.GetTable(Of tblAssetRecoveryOption_All)
        End Get
    End Property
End Class
