<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAsset")> _
Partial Public Class tblAsset_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Change Notification Members"
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
#End Region

    Private _sAssetID As String
    Private _lOCID As Integer
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _sAssignmentID As String
    Private _lAssetTypeID As System.Nullable(Of Integer)
    Private _szVIN As String
    Private _bytVINSuccess As System.Nullable(Of Byte)
    Private _szSerialNumber As String
    Private _szMake As String
    Private _szModel As String
    Private _szModelNumber As String
    Private _szBodyType As String
    Private _iAssetYear As System.Nullable(Of Integer)
    Private _szColor As String
    Private _lLicenseStateID As System.Nullable(Of Integer)
    Private _lLicenseCountryID As System.Nullable(Of Integer)
    Private _szLicenseNumber As String
    Private _szLicenseTabNumber As String
    Private _dtLicenseExpiration As System.Nullable(Of Date)
    Private _szNote As String
    Private _szDoorKeyCode As String
    Private _szTrunkKeyCode As String
    Private _szIgnitionKeyCode As String
    Private _szTransponderNumber As String
    Private _lOdometerTypeID As System.Nullable(Of Integer)
    Private _lOdometerMileage As System.Nullable(Of Integer)
    Private _lAssetStatusID As System.Nullable(Of Integer)
    Private _bytLotComplete As System.Nullable(Of Byte)
    Private _lLotDispositionStatus As System.Nullable(Of Integer)
    Private _dtLotDispositionDate As System.Nullable(Of Date)
    Private _szLotDispositionNote As String
    Private _lLotLocationID As System.Nullable(Of Integer)
    Private _dtLotArrivalDate As System.Nullable(Of Date)
    Private _dtScheduledDelivery As System.Nullable(Of Date)
    Private _bytKeys As System.Nullable(Of Byte)
    Private _sRuns As System.Nullable(Of Char)
    Private _bytDrivable As System.Nullable(Of Byte)
    Private _bytTowable As System.Nullable(Of Byte)
    Private _sPropertyInVehicle As System.Nullable(Of Char)
    Private _bytPrimary As System.Nullable(Of Byte)
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _iConcurrencyID As System.Nullable(Of Short)
    Private _msrepl_tran_version As System.Nullable(Of System.Guid)
    Private _szKeycodeRequestedLogin As String
    Private _dtKeycodeRequestedDate As System.Nullable(Of Date)
    Private _lKeycodeRequestedStatusID As System.Nullable(Of Integer)
    Private _bytFlatbed As System.Nullable(Of Byte)
    Private _bytGatewayCalled As System.Nullable(Of Byte)
    Private _lGatewayType As System.Nullable(Of Integer)
    Private _szAssetDeliveryCompletedBy As String
    Private _szRedemptionCompletedBy As String
    Private _lKeyStatusID As System.Nullable(Of Integer)
    Private _bytFlatTire As System.Nullable(Of Byte)

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssetID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssetTypeID", DbType:="Int")> _
    Public Property lAssetTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssetTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lAssetTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssetTypeID = value
                Me.SendPropertyChanged("lAssetTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")> _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set(value As String)
            If (String.Equals(Me._szVIN, value) = False) Then
                Me.SendPropertyChanging()
                Me._szVIN = value
                Me.SendPropertyChanged("szVIN")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytVINSuccess", DbType:="TinyInt")> _
    Public Property bytVINSuccess() As System.Nullable(Of Byte)
        Get
            Return Me._bytVINSuccess
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytVINSuccess.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytVINSuccess = value
                Me.SendPropertyChanged("bytVINSuccess")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSerialNumber", DbType:="VarChar(50)")> _
    Public Property szSerialNumber() As String
        Get
            Return Me._szSerialNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szSerialNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szSerialNumber = value
                Me.SendPropertyChanged("szSerialNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMake", DbType:="VarChar(50)")> _
    Public Property szMake() As String
        Get
            Return Me._szMake
        End Get
        Set(value As String)
            If (String.Equals(Me._szMake, value) = False) Then
                Me.SendPropertyChanging()
                Me._szMake = value
                Me.SendPropertyChanged("szMake")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModel", DbType:="VarChar(50)")> _
    Public Property szModel() As String
        Get
            Return Me._szModel
        End Get
        Set(value As String)
            If (String.Equals(Me._szModel, value) = False) Then
                Me.SendPropertyChanging()
                Me._szModel = value
                Me.SendPropertyChanged("szModel")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModelNumber", DbType:="VarChar(50)")> _
    Public Property szModelNumber() As String
        Get
            Return Me._szModelNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szModelNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szModelNumber = value
                Me.SendPropertyChanged("szModelNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBodyType", DbType:="VarChar(50)")> _
    Public Property szBodyType() As String
        Get
            Return Me._szBodyType
        End Get
        Set(value As String)
            If (String.Equals(Me._szBodyType, value) = False) Then
                Me.SendPropertyChanging()
                Me._szBodyType = value
                Me.SendPropertyChanged("szBodyType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iAssetYear", DbType:="Int")> _
    Public Property iAssetYear() As System.Nullable(Of Integer)
        Get
            Return Me._iAssetYear
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._iAssetYear.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iAssetYear = value
                Me.SendPropertyChanged("iAssetYear")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szColor", DbType:="VarChar(50)")> _
    Public Property szColor() As String
        Get
            Return Me._szColor
        End Get
        Set(value As String)
            If (String.Equals(Me._szColor, value) = False) Then
                Me.SendPropertyChanging()
                Me._szColor = value
                Me.SendPropertyChanged("szColor")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLicenseStateID", DbType:="Int")> _
    Public Property lLicenseStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lLicenseStateID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lLicenseStateID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lLicenseStateID = value
                Me.SendPropertyChanged("lLicenseStateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLicenseCountryID", DbType:="Int")> _
    Public Property lLicenseCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lLicenseCountryID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lLicenseCountryID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lLicenseCountryID = value
                Me.SendPropertyChanged("lLicenseCountryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLicenseNumber", DbType:="VarChar(10)")> _
    Public Property szLicenseNumber() As String
        Get
            Return Me._szLicenseNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szLicenseNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLicenseNumber = value
                Me.SendPropertyChanged("szLicenseNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLicenseTabNumber", DbType:="VarChar(50)")> _
    Public Property szLicenseTabNumber() As String
        Get
            Return Me._szLicenseTabNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szLicenseTabNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLicenseTabNumber = value
                Me.SendPropertyChanged("szLicenseTabNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLicenseExpiration", DbType:="DateTime")> _
    Public Property dtLicenseExpiration() As System.Nullable(Of Date)
        Get
            Return Me._dtLicenseExpiration
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLicenseExpiration.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLicenseExpiration = value
                Me.SendPropertyChanged("dtLicenseExpiration")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNote", DbType:="VarChar(1024)")> _
    Public Property szNote() As String
        Get
            Return Me._szNote
        End Get
        Set(value As String)
            If (String.Equals(Me._szNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szNote = value
                Me.SendPropertyChanged("szNote")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDoorKeyCode", DbType:="VarChar(20)")> _
    Public Property szDoorKeyCode() As String
        Get
            Return Me._szDoorKeyCode
        End Get
        Set(value As String)
            If (String.Equals(Me._szDoorKeyCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._szDoorKeyCode = value
                Me.SendPropertyChanged("szDoorKeyCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTrunkKeyCode", DbType:="VarChar(20)")> _
    Public Property szTrunkKeyCode() As String
        Get
            Return Me._szTrunkKeyCode
        End Get
        Set(value As String)
            If (String.Equals(Me._szTrunkKeyCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._szTrunkKeyCode = value
                Me.SendPropertyChanged("szTrunkKeyCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIgnitionKeyCode", DbType:="VarChar(20)")> _
    Public Property szIgnitionKeyCode() As String
        Get
            Return Me._szIgnitionKeyCode
        End Get
        Set(value As String)
            If (String.Equals(Me._szIgnitionKeyCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._szIgnitionKeyCode = value
                Me.SendPropertyChanged("szIgnitionKeyCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTransponderNumber", DbType:="VarChar(50)")> _
    Public Property szTransponderNumber() As String
        Get
            Return Me._szTransponderNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._szTransponderNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._szTransponderNumber = value
                Me.SendPropertyChanged("szTransponderNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOdometerTypeID", DbType:="Int")> _
    Public Property lOdometerTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lOdometerTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lOdometerTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOdometerTypeID = value
                Me.SendPropertyChanged("lOdometerTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOdometerMileage", DbType:="Int")> _
    Public Property lOdometerMileage() As System.Nullable(Of Integer)
        Get
            Return Me._lOdometerMileage
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lOdometerMileage.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOdometerMileage = value
                Me.SendPropertyChanged("lOdometerMileage")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssetStatusID", DbType:="Int")> _
    Public Property lAssetStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssetStatusID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lAssetStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssetStatusID = value
                Me.SendPropertyChanged("lAssetStatusID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLotComplete", DbType:="TinyInt")> _
    Public Property bytLotComplete() As System.Nullable(Of Byte)
        Get
            Return Me._bytLotComplete
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytLotComplete.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytLotComplete = value
                Me.SendPropertyChanged("bytLotComplete")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotDispositionStatus", DbType:="Int")> _
    Public Property lLotDispositionStatus() As System.Nullable(Of Integer)
        Get
            Return Me._lLotDispositionStatus
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lLotDispositionStatus.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lLotDispositionStatus = value
                Me.SendPropertyChanged("lLotDispositionStatus")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLotDispositionDate", DbType:="DateTime")> _
    Public Property dtLotDispositionDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLotDispositionDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLotDispositionDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLotDispositionDate = value
                Me.SendPropertyChanged("dtLotDispositionDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotDispositionNote", DbType:="VarChar(1024)")> _
    Public Property szLotDispositionNote() As String
        Get
            Return Me._szLotDispositionNote
        End Get
        Set(value As String)
            If (String.Equals(Me._szLotDispositionNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLotDispositionNote = value
                Me.SendPropertyChanged("szLotDispositionNote")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotLocationID", DbType:="Int")> _
    Public Property lLotLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lLotLocationID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lLotLocationID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lLotLocationID = value
                Me.SendPropertyChanged("lLotLocationID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLotArrivalDate", DbType:="DateTime")> _
    Public Property dtLotArrivalDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLotArrivalDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLotArrivalDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLotArrivalDate = value
                Me.SendPropertyChanged("dtLotArrivalDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtScheduledDelivery", DbType:="DateTime")> _
    Public Property dtScheduledDelivery() As System.Nullable(Of Date)
        Get
            Return Me._dtScheduledDelivery
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtScheduledDelivery.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtScheduledDelivery = value
                Me.SendPropertyChanged("dtScheduledDelivery")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytKeys", DbType:="TinyInt")> _
    Public Property bytKeys() As System.Nullable(Of Byte)
        Get
            Return Me._bytKeys
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytKeys.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytKeys = value
                Me.SendPropertyChanged("bytKeys")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sRuns", DbType:="Char(1)")> _
    Public Property sRuns() As System.Nullable(Of Char)
        Get
            Return Me._sRuns
        End Get
        Set(value As System.Nullable(Of Char))
            If (Me._sRuns.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._sRuns = value
                Me.SendPropertyChanged("sRuns")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDrivable", DbType:="TinyInt")> _
    Public Property bytDrivable() As System.Nullable(Of Byte)
        Get
            Return Me._bytDrivable
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytDrivable.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytDrivable = value
                Me.SendPropertyChanged("bytDrivable")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTowable", DbType:="TinyInt")> _
    Public Property bytTowable() As System.Nullable(Of Byte)
        Get
            Return Me._bytTowable
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytTowable.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytTowable = value
                Me.SendPropertyChanged("bytTowable")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPropertyInVehicle", DbType:="Char(1)")> _
    Public Property sPropertyInVehicle() As System.Nullable(Of Char)
        Get
            Return Me._sPropertyInVehicle
        End Get
        Set(value As System.Nullable(Of Char))
            If (Me._sPropertyInVehicle.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._sPropertyInVehicle = value
                Me.SendPropertyChanged("sPropertyInVehicle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPrimary", DbType:="TinyInt")> _
    Public Property bytPrimary() As System.Nullable(Of Byte)
        Get
            Return Me._bytPrimary
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytPrimary.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytPrimary = value
                Me.SendPropertyChanged("bytPrimary")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier")> _
    Public Property msrepl_tran_version() As System.Nullable(Of System.Guid)
        Get
            Return Me._msrepl_tran_version
        End Get
        Set(value As System.Nullable(Of System.Guid))
            If (Me._msrepl_tran_version.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._msrepl_tran_version = value
                Me.SendPropertyChanged("msrepl_tran_version")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szKeycodeRequestedLogin", DbType:="VarChar(50)")> _
    Public Property szKeycodeRequestedLogin() As String
        Get
            Return Me._szKeycodeRequestedLogin
        End Get
        Set(value As String)
            If (String.Equals(Me._szKeycodeRequestedLogin, value) = False) Then
                Me.SendPropertyChanging()
                Me._szKeycodeRequestedLogin = value
                Me.SendPropertyChanged("szKeycodeRequestedLogin")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtKeycodeRequestedDate", DbType:="DateTime")> _
    Public Property dtKeycodeRequestedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtKeycodeRequestedDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtKeycodeRequestedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtKeycodeRequestedDate = value
                Me.SendPropertyChanged("dtKeycodeRequestedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lKeycodeRequestedStatusID", DbType:="Int")> _
    Public Property lKeycodeRequestedStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lKeycodeRequestedStatusID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lKeycodeRequestedStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lKeycodeRequestedStatusID = value
                Me.SendPropertyChanged("lKeycodeRequestedStatusID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFlatbed", DbType:="TinyInt")> _
    Public Property bytFlatbed() As System.Nullable(Of Byte)
        Get
            Return Me._bytFlatbed
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytFlatbed.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytFlatbed = value
                Me.SendPropertyChanged("bytFlatbed")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")> _
    Public Property bytGatewayCalled() As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytGatewayCalled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")> _
    Public Property lGatewayType() As System.Nullable(Of Integer)
        Get
            Return Me._lGatewayType
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lGatewayType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lGatewayType = value
                Me.SendPropertyChanged("lGatewayType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssetDeliveryCompletedBy", DbType:="VarChar(50)")> _
    Public Property szAssetDeliveryCompletedBy() As String
        Get
            Return Me._szAssetDeliveryCompletedBy
        End Get
        Set(value As String)
            If (String.Equals(Me._szAssetDeliveryCompletedBy, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAssetDeliveryCompletedBy = value
                Me.SendPropertyChanged("szAssetDeliveryCompletedBy")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRedemptionCompletedBy", DbType:="VarChar(50)")> _
    Public Property szRedemptionCompletedBy() As String
        Get
            Return Me._szRedemptionCompletedBy
        End Get
        Set(value As String)
            If (String.Equals(Me._szRedemptionCompletedBy, value) = False) Then
                Me.SendPropertyChanging()
                Me._szRedemptionCompletedBy = value
                Me.SendPropertyChanged("szRedemptionCompletedBy")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lKeyStatusID", DbType:="Int")> _
    Public Property lKeyStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lKeyStatusID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lKeyStatusID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lKeyStatusID = value
                Me.SendPropertyChanged("lKeyStatusID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytFlatTire", DbType:="TinyInt")> _
    Public Property bytFlatTire() As System.Nullable(Of Byte)
        Get
            Return Me._bytFlatTire
        End Get
        Set(value As System.Nullable(Of Byte))
            If (Me._bytFlatTire.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytFlatTire = value
                Me.SendPropertyChanged("bytFlatTire")
            End If
        End Set
    End Property

#Region "Notify Events"
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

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
#End Region

End Class
